#!/usr/bin/env python3
"""Stand-in for the SMS.ir web API (v1), which cannot be reached from here.

GET /v1/line lists the panel's lines, POST /v1/send/bulk sends one text to several mobiles and
GET /v1/credit tells the credit left; each checks the X-API-KEY header. A send costs one credit a
mobile for every 70 characters begun, and fails when the credit does not cover it. GET /v1/sent,
the stand-in's own, lists the messages sent, for tests to read.

    python3 smsir.py --key KEY [--port 8091] [--credit 100] [--lines 30004505000001,...]
"""
import argparse, json, math, threading, uuid
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer


class Panel:
    def __init__(self, key, credit, lines):
        self.key, self.credit, self.lines, self.sent = key, credit, lines, []
        self.lock = threading.Lock()


class Handler(BaseHTTPRequestHandler):
    def answer(self, code, status, message, data):
        body = json.dumps({"status": status, "message": message, "data": data},
                          ensure_ascii=False, separators=(",", ":")).encode()
        self.send_response(code)
        self.send_header("Content-Type", "application/json; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def authorized(self):
        if self.headers.get("X-API-KEY") == self.server.panel.key:
            return True
        self.answer(401, 0, "کلید وب سرویس نامعتبر است", None)
        return False

    def do_GET(self):
        panel = self.server.panel
        if self.path == "/v1/sent":
            return self.answer(200, 1, "موفق", panel.sent)
        if not self.authorized():
            return
        if self.path == "/v1/line":
            return self.answer(200, 1, "موفق", panel.lines)
        if self.path == "/v1/credit":
            return self.answer(200, 1, "موفق", panel.credit)
        self.answer(404, 0, "یافت نشد", None)

    def do_POST(self):
        panel = self.server.panel
        length = int(self.headers.get("Content-Length", 0))
        if not self.authorized():
            return
        if self.path != "/v1/send/bulk":
            return self.answer(404, 0, "یافت نشد", None)
        try:
            request = json.loads(self.rfile.read(length).decode("utf-8"))
            line, text, mobiles = request["lineNumber"], request["messageText"], request["mobiles"]
        except (ValueError, KeyError):
            return self.answer(400, 0, "درخواست نامعتبر است", None)
        if line not in panel.lines:
            return self.answer(400, 0, "شماره خط نامعتبر است", None)
        if not text or not mobiles:
            return self.answer(400, 0, "متن یا شماره گیرنده خالی است", None)
        cost = len(mobiles) * math.ceil(len(text) / 70)
        with panel.lock:
            if cost > panel.credit:
                return self.answer(400, 0, "اعتبار کافی نیست", None)
            panel.credit -= cost
            ids = []
            for mobile in mobiles:
                ids.append(len(panel.sent) + 1)
                panel.sent.append({"id": ids[-1], "line": line, "mobile": mobile, "text": text})
        self.answer(200, 1, "موفق", {"packId": str(uuid.uuid4()), "messageIds": ids, "cost": cost})

    def log_message(self, *args):
        pass


def main():
    parser = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    parser.add_argument("--key", required=True, help="the API key that the panel accepts")
    parser.add_argument("--port", type=int, default=8091)
    parser.add_argument("--credit", type=int, default=100)
    parser.add_argument("--lines", default="30004505000001,30004505000002")
    args = parser.parse_args()
    server = ThreadingHTTPServer(("127.0.0.1", args.port), Handler)
    server.panel = Panel(args.key, args.credit, [int(n) for n in args.lines.split(",")])
    print(f"SMS.ir stand-in on 127.0.0.1:{args.port}", flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
