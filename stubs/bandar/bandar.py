#!/usr/bin/env python3
"""Stand-in for the port's (Bandar) address and report web service, which cannot be reached from here.

    GET  /services/AddressService/api/Address/read/{goId}?fromDate=Y/M/D&toDate=Y/M/D
    POST /services/AddressService/api/Address/add       a JSON array of addresses
    POST /services/AddressService/api/Address/delete    a JSON array of goId, hamlCode, companyCode, havCode
    POST /WorknetWebSite/service/api/Report/thirdparty  {companyCode, date1, date2, reportName}

Every call checks the AuthUser and AuthenticationX365 headers; the report also checks webUserName
and webUserPass (the password in Base64). Addresses are kept with the Persian date they were
added on; the report "addresses" lists a company's addresses between two such dates.

    python3 bandar.py --user USER --auth TOKEN --web-user NAME --web-pass PASSWORD [--port 8092]
"""
import argparse, base64, datetime, json, threading
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit

ADDRESS = "/services/AddressService/api/Address/"
REPORT = "/WorknetWebSite/service/api/Report/thirdparty"
KEY = ("goId", "hamlCode", "companyCode", "havCode")


def persian_date(day):
    """The Persian (solar hijri) date of a Gregorian date, as YYYY/MM/DD."""
    gy2 = day.year + 1 if day.month > 2 else day.year
    days = (355666 + 365 * day.year + (gy2 + 3) // 4 - (gy2 + 99) // 100 + (gy2 + 399) // 400 + day.day
            + [0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334][day.month - 1])
    year = -1595 + 33 * (days // 12053)
    days %= 12053
    year += 4 * (days // 1461)
    days %= 1461
    if days > 365:
        year += (days - 1) // 365
        days = (days - 1) % 365
    month, mday = (1 + days // 31, 1 + days % 31) if days < 186 else (7 + (days - 186) // 30, 1 + (days - 186) % 30)
    return f"{year:04d}/{month:02d}/{mday:02d}"


class Handler(BaseHTTPRequestHandler):
    def answer(self, code, value):
        body = (value if isinstance(value, str) else json.dumps(value, ensure_ascii=False, separators=(",", ":"))).encode()
        self.send_response(code)
        self.send_header("Content-Type", "application/json; charset=utf-8" if not isinstance(value, str) else "text/plain")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def authorized(self):
        options = self.server.options
        if self.headers.get("AuthUser") == options.user and self.headers.get("AuthenticationX365") == options.auth:
            return True
        self.answer(401, "Unauthorized")
        return False

    def do_GET(self):
        url = urlsplit(self.path)
        if not url.path.startswith(ADDRESS + "read/"):
            return self.answer(404, "Not Found")
        if not self.authorized():
            return
        query = {k: v[0] for k, v in parse_qs(url.query).items()}
        go_id = url.path[len(ADDRESS + "read/"):]
        with self.server.lock:
            rows = [a for a in self.server.addresses if a["goId"] == go_id
                    and query.get("fromDate", "") <= a["date"] <= query.get("toDate", "9999")]
        self.answer(200, rows)

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("utf-8")
        if not self.authorized():
            return
        try:
            request = json.loads(body)
        except ValueError:
            return self.answer(400, "Bad Request")
        if self.path == ADDRESS + "add":
            return self.answer(200, [self.add(a) for a in request])
        if self.path == ADDRESS + "delete":
            return self.answer(200, [self.delete(a) for a in request])
        if self.path == REPORT:
            return self.report(request)
        self.answer(404, "Not Found")

    def add(self, address):
        key = {k: str(address.get(k, "")) for k in KEY}
        if not key["hamlCode"] or not key["havCode"] or len(address.get("explanations", "")) > 70:
            return dict(key, result="نامعتبر")
        with self.server.lock:
            if any(all(a[k] == key[k] for k in KEY) for a in self.server.addresses):
                return dict(key, result="تکراری")
            self.server.addresses.append(dict(address, **key, date=persian_date(datetime.date.today())))
        return dict(key, result="ثبت شد")

    def delete(self, address):
        key = {k: str(address.get(k, "")) for k in KEY}
        with self.server.lock:
            found = [a for a in self.server.addresses if all(a[k] == key[k] for k in KEY)]
            for a in found:
                self.server.addresses.remove(a)
        return dict(key, result="حذف شد" if found else "یافت نشد")

    def report(self, request):
        options = self.server.options
        password = base64.b64encode(options.web_pass.encode()).decode()
        if self.headers.get("webUserName") != options.web_user or self.headers.get("webUserPass") != password:
            return self.answer(401, "Unauthorized")
        if request.get("reportName") != "addresses":
            return self.answer(400, "Unknown report")
        with self.server.lock:
            rows = [{"hamlCode": a["hamlCode"], "havCode": a["havCode"], "receiverName": a.get("receiverName", ""),
                     "weight": a.get("weight", 0), "date": a["date"]} for a in self.server.addresses
                    if a["companyCode"] == str(request.get("companyCode"))
                    and request.get("date1", "") <= a["date"] <= request.get("date2", "9999")]
        self.answer(200, {"value": rows, "formatters": {}})

    def log_message(self, *args):
        pass


def main():
    parser = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    parser.add_argument("--user", required=True, help="the AuthUser header that is accepted")
    parser.add_argument("--auth", required=True, help="the AuthenticationX365 header that is accepted")
    parser.add_argument("--web-user", required=True, help="the report's webUserName")
    parser.add_argument("--web-pass", required=True, help="the report's password, sent in Base64")
    parser.add_argument("--port", type=int, default=8092)
    options = parser.parse_args()
    server = ThreadingHTTPServer(("127.0.0.1", options.port), Handler)
    server.options, server.addresses, server.lock = options, [], threading.Lock()
    print(f"Bandar stand-in on 127.0.0.1:{options.port}", flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
