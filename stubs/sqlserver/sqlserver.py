#!/usr/bin/env python3
"""Stand-in for Microsoft SQL Server, which cannot be had here.

It speaks enough TDS 7.4 for the managed SqlClient of Mono on 127.0.0.1 (port 1433 by default)
and keeps each database in one SQLite file. Pre-login answers "encryption not supported"; any
login is accepted; the login's Initial Catalog and USE choose the database.
CREATE DATABASE ... ON (FILENAME = N'...') creates a database at that file, FOR ATTACH and
sp_detach_db add and drop a registration (kept in registry.json in the data folder), and
sys.databases lists the registered ones. Every other statement runs on SQLite after the few
T-SQL rewrites that AccWin's own SQL needs (IDENTITY, SCOPE_IDENTITY(), N'' literals).

    python3 sqlserver.py --data DIR [--port 1433]
"""
import argparse, datetime, decimal, json, os, re, socket, socketserver, sqlite3, struct, threading

COLLATION = bytes([0x09, 0x04, 0xD0, 0x00, 0x34])
SYSTEM_DATABASES = ["master", "tempdb", "model", "msdb"]
EPOCH = datetime.datetime(1900, 1, 1)
DONE_MORE, DONE_ERROR, DONE_INXACT, DONE_COUNT = 0x01, 0x02, 0x04, 0x10
CMD_SELECT = 0xC1

sqlite3.register_adapter(decimal.Decimal, str)
sqlite3.register_adapter(datetime.datetime, lambda d: d.strftime("%Y-%m-%d %H:%M:%S.%f")[:23])


class SqlError(Exception):
    def __init__(self, number, message, severity=16):
        super().__init__(message)
        self.number, self.severity = number, severity


class Registry:
    """The registered databases, name -> file, kept in DATA/registry.json."""

    def __init__(self, folder):
        self.file = os.path.join(folder, "registry.json")
        self.lock = threading.Lock()
        self.entries = json.load(open(self.file)) if os.path.exists(self.file) else []

    def save(self):
        with open(self.file, "w") as f:
            json.dump(self.entries, f, indent=1)

    def find(self, name):
        return next((e for e in self.entries if e["name"].lower() == name.lower()), None)

    def add(self, name, path, create):
        with self.lock:
            if self.find(name) or name.lower() in SYSTEM_DATABASES:
                raise SqlError(1801, f"Database '{name}' already exists. Choose a different database name.")
            if create and os.path.exists(path):
                raise SqlError(5170, f"Cannot create file '{path}' because it already exists.")
            if create and not os.path.isdir(os.path.dirname(path) or "."):
                raise SqlError(5133, f"Directory lookup for the file \"{path}\" failed.")
            if not create and not os.path.exists(path):
                raise SqlError(5120, f"Unable to open the physical file \"{path}\".")
            if create:
                sqlite3.connect(path).close()
            ids = [e["id"] for e in self.entries] + [len(SYSTEM_DATABASES)]
            self.entries.append({"name": name, "path": path, "id": max(ids) + 1})
            self.save()

    def remove(self, name):
        with self.lock:
            entry = self.find(name)
            if not entry:
                raise SqlError(15010, f"The database '{name}' does not exist. Supply a valid database name.")
            self.entries.remove(entry)
            self.save()


# ---- TDS encoding -------------------------------------------------------------------------

def b_varchar(text):
    return bytes([len(text)]) + text.encode("utf-16-le")


def us_varchar(text):
    return struct.pack("<H", len(text)) + text.encode("utf-16-le")


def token(kind, body):
    return bytes([kind]) + struct.pack("<H", len(body)) + body


def env_change(kind, new, old):
    return token(0xE3, bytes([kind]) + new + old)


def done(status, count=0, curcmd=0, kind=0xFD):
    return bytes([kind]) + struct.pack("<HHQ", status, curcmd, count)


def message(kind, number, text, severity, state=1):
    return token(kind, struct.pack("<iBB", number, state, severity) + us_varchar(text)
                 + b_varchar("AccWinSqlStandIn") + b_varchar("") + struct.pack("<i", 1))


def sql_type(decl, value):
    """The column's SQL type from its declared SQLite type, else from a value."""
    decl = (decl or "").lower()
    m = re.match(r"(?:decimal|numeric)\s*\(\s*(\d+)\s*(?:,\s*(\d+))?", decl)
    if m:
        return ("decimal", int(m.group(1)), int(m.group(2) or 0))
    if decl.startswith("integer"):
        return ("bigint",)
    for name in ("bigint", "int", "bit", "datetime", "float"):
        if decl.startswith(name):
            return (name,)
    if "char" in decl or "text" in decl:
        return ("nvarchar",)
    if isinstance(value, bool) or isinstance(value, int):
        return ("bigint",)
    if isinstance(value, float):
        return ("float",)
    return ("nvarchar",)


def type_info(t):
    return {"bigint": b"\x26\x08", "int": b"\x26\x04", "bit": b"\x68\x01", "datetime": b"\x6f\x08",
            "float": b"\x6d\x08", "nvarchar": b"\xe7\x40\x1f" + COLLATION}.get(t[0]) \
        or bytes([0x6A, 17, t[1], t[2]])


def encode_value(t, v):
    kind = t[0]
    if kind == "nvarchar":
        if v is None:
            return b"\xff\xff"
        data = str(v).encode("utf-16-le")
        return struct.pack("<H", len(data)) + data
    if v is None:
        return b"\x00"
    if kind in ("bigint", "int"):
        return b"\x08" + struct.pack("<q", int(v)) if kind == "bigint" else b"\x04" + struct.pack("<i", int(v))
    if kind == "bit":
        return b"\x01" + bytes([1 if int(v) else 0])
    if kind == "float":
        return b"\x08" + struct.pack("<d", float(v))
    if kind == "datetime":
        d = datetime.datetime.fromisoformat(str(v))
        days = (d.date() - EPOCH.date()).days
        ms = (d - datetime.datetime.combine(d.date(), datetime.time())) / datetime.timedelta(milliseconds=1)
        return b"\x08" + struct.pack("<iI", days, round(ms * 3 / 10))
    d = decimal.Decimal(repr(v) if isinstance(v, float) else str(v)).scaleb(t[2]).to_integral_value()
    return bytes([17, 1 if d >= 0 else 0]) + int(abs(d)).to_bytes(16, "little")


# ---- TDS decoding of RPC parameters -------------------------------------------------------

class Reader:
    def __init__(self, data, pos=0):
        self.data, self.pos = data, pos

    def take(self, n):
        chunk = self.data[self.pos:self.pos + n]
        self.pos += n
        return chunk

    def u8(self):
        return self.take(1)[0]

    def u16(self):
        return struct.unpack("<H", self.take(2))[0]

    def u32(self):
        return struct.unpack("<I", self.take(4))[0]

    def skip_all_headers(self):
        self.pos += struct.unpack("<I", self.data[self.pos:self.pos + 4])[0]

    def b_varchar(self):
        return self.take(self.u8() * 2).decode("utf-16-le")

    def plp(self):
        if struct.unpack("<Q", self.take(8))[0] == 0xFFFFFFFFFFFFFFFF:
            return None
        parts = []
        while True:
            n = self.u32()
            if n == 0:
                return b"".join(parts)
            parts.append(self.take(n))

    def value(self):
        """One parameter: TYPE_INFO, then its value, as a Python value."""
        kind = self.u8()
        fixed = {0x30: 1, 0x34: 2, 0x38: 4, 0x7F: 8, 0x32: 1, 0x3E: 8}
        if kind in fixed:
            raw = self.take(fixed[kind])
            return struct.unpack("<d", raw)[0] if kind == 0x3E else int.from_bytes(raw, "little", signed=kind != 0x30)
        if kind in (0x6A, 0x6C):
            self.u8()
            self.u8()
            scale = self.u8()
            n = self.u8()
            if n == 0:
                return None
            sign = self.u8()
            number = decimal.Decimal(int.from_bytes(self.take(n - 1), "little")).scaleb(-scale)
            return number if sign else -number
        if kind in (0x63, 0x23):  # NTEXT and TEXT: a 4-byte length, a collation, then a 4-byte length and the text
            self.take(4 + 5)
            n = self.u32()
            return None if n == 0xFFFFFFFF else self.take(n).decode("utf-16-le" if kind == 0x63 else "latin-1")
        if kind in (0xE7, 0xEF, 0xA7, 0xAF, 0xA5, 0xAD):
            size = self.u16()
            if kind in (0xE7, 0xEF, 0xA7, 0xAF):
                self.take(5)
            raw = self.plp() if size == 0xFFFF else self._short()
            if raw is None or kind in (0xA5, 0xAD):
                return raw
            return raw.decode("utf-16-le" if kind in (0xE7, 0xEF) else "latin-1")
        self.u8()  # the maximal length of a nullable fixed type
        n = self.u8()
        if n == 0:
            return None
        raw = self.take(n)
        if kind in (0x26,):
            return int.from_bytes(raw, "little", signed=True)
        if kind == 0x68:
            return raw[0] != 0
        if kind == 0x6D:
            return struct.unpack("<d" if n == 8 else "<f", raw)[0]
        if kind == 0x6F:
            days, ticks = struct.unpack("<iI", raw) if n == 8 else struct.unpack("<HH", raw)
            ticks = ticks * 60 * 300 if n == 4 else ticks
            return EPOCH + datetime.timedelta(days=days, milliseconds=round(ticks * 10 / 3))
        raise SqlError(8016, f"The parameter type 0x{kind:02x} is not supported by the stand-in.")

    def _short(self):
        n = self.u16()
        return None if n == 0xFFFF else self.take(n)


# ---- the session ----------------------------------------------------------------------------

def split_statements(sql):
    """Splits a batch at semicolons outside strings and brackets; drops -- comments."""
    parts, current, quote, i = [], [], None, 0
    while i < len(sql):
        ch = sql[i]
        if quote:
            if ch == quote:
                quote = None
        elif ch in "'[":
            quote = "'" if ch == "'" else "]"
        elif sql.startswith("--", i):
            i = sql.find("\n", i)
            i = len(sql) if i < 0 else i
            continue
        elif ch == ";":
            parts.append("".join(current))
            current, i = [], i + 1
            continue
        current.append(ch)
        i += 1
    parts.append("".join(current))
    return [p for p in parts if p.strip()]


def unquote(name):
    name = name.strip()
    if name.startswith("["):
        return name[1:-1].replace("]]", "]")
    return name


def file_path(text):
    return text.replace("''", "'").replace("\\", "/")


class Session(socketserver.BaseRequestHandler):
    def setup(self):
        self.registry = self.server.registry
        self.database, self.login_database, self.db = "master", "master", None
        self.transaction = 0

    def handle(self):
        try:
            while True:
                kind, status, payload = self.receive()
                if kind is None:
                    return
                out = self.reset_connection() if status & 0x18 else b""
                out += self.dispatch(kind, payload)
                self.send(out)
        except (ConnectionError, OSError):
            pass
        finally:
            if self.db:
                self.db.close()

    def receive(self):
        payload, kind, status = b"", None, 0
        while True:
            header = self.recv_exact(8)
            if header is None:
                return None, 0, b""
            kind, part_status, length = header[0], header[1], struct.unpack(">H", header[2:4])[0]
            if not payload:
                status = part_status
            payload += self.recv_exact(length - 8)
            if part_status & 0x01:
                return kind, status, payload

    def recv_exact(self, n):
        data = b""
        while len(data) < n:
            chunk = self.request.recv(n - len(data))
            if not chunk:
                return None
            data += chunk
        return data

    def send(self, data, kind=0x04):
        size = 4096 - 8
        chunks = [data[i:i + size] for i in range(0, len(data), size)] or [b""]
        for i, chunk in enumerate(chunks):
            last = i == len(chunks) - 1
            self.request.sendall(struct.pack(">BBHHBB", kind, 1 if last else 0, len(chunk) + 8, 0, (i + 1) % 256, 0) + chunk)

    def dispatch(self, kind, payload):
        if kind == 0x12:
            return self.prelogin()
        if kind == 0x10:
            return self.login(payload)
        if kind == 0x01:
            reader = Reader(payload)
            reader.skip_all_headers()
            return self.batch(payload[reader.pos:].decode("utf-16-le"))
        if kind == 0x03:
            try:
                return self.rpc(payload)
            except SqlError as e:
                return message(0xAA, e.number, str(e), e.severity) + self.end_proc(b"", DONE_ERROR)
        if kind == 0x0E:
            return self.transaction_request(payload)
        if kind == 0x06:
            return done(0x20)
        return message(0xAA, 4002, "The incoming TDS stream is not understood.", 16) + done(DONE_ERROR)

    def prelogin(self):
        options = [(0, bytes([16, 0, 0x07, 0xD0, 0, 0])), (1, b"\x02"), (2, b"\x00"), (3, b""), (4, b"\x00")]
        offset = len(options) * 5 + 1
        head, body = b"", b""
        for number, data in options:
            head += struct.pack(">BHH", number, offset + len(body), len(data))
            body += data
        return head + b"\xff" + body

    def login(self, payload):
        offset, length = struct.unpack("<HH", payload[68:72])
        database = payload[offset:offset + length * 2].decode("utf-16-le") or "master"
        try:
            self.use(database)
        except SqlError:
            return message(0xAA, 4060, f'Cannot open database "{database}" requested by the login. '
                           "The login failed.", 11) + done(DONE_ERROR)
        self.login_database = self.database
        ack = bytes([1]) + bytes([0x74, 0, 0, 4]) + b_varchar("Microsoft SQL Server") + bytes([16, 0, 0x07, 0xD0])
        return (env_change(1, b_varchar(self.database), b_varchar("master"))
                + env_change(7, bytes([5]) + COLLATION, b"\x00")
                + env_change(4, b_varchar("4096"), b_varchar("4096"))
                + token(0xAD, ack) + done(0))

    def reset_connection(self):
        if self.transaction:
            self.db.execute("ROLLBACK")
            self.transaction = 0
        if self.database.lower() == self.login_database.lower():
            return b""
        old = self.database
        self.use(self.login_database)
        return env_change(1, b_varchar(self.database), b_varchar(old))

    def use(self, name):
        if name.lower() in SYSTEM_DATABASES:
            path, name = ":memory:", name.lower()
        else:
            entry = self.registry.find(name)
            if not entry:
                raise SqlError(911, f"Database '{name}' does not exist. Make sure that the name is entered correctly.")
            path, name = entry["path"], entry["name"]
        if self.db:
            self.db.close()
        self.db = sqlite3.connect(path, isolation_level=None, check_same_thread=False, timeout=30)
        self.db.execute("ATTACH ':memory:' AS sys")
        self.db.execute("CREATE TABLE sys.databases (name TEXT, database_id int, physical_name nvarchar(260))")
        self.database = name

    # ---- requests ----

    def batch(self, sql):
        return self.run(sql, {}, proc=False)

    def rpc(self, payload):
        reader = Reader(payload)
        reader.skip_all_headers()
        n = reader.u16()
        proc = "sp_executesql" if n == 0xFFFF and reader.u16() == 10 else (reader.take(n * 2).decode("utf-16-le") if n != 0xFFFF else "")
        reader.u16()
        params = []
        while reader.pos < len(payload):
            name = reader.b_varchar()
            reader.u8()
            params.append((name, reader.value()))
        if proc.lower() == "sp_executesql":
            named = {name.lstrip("@"): value for name, value in params[2:]}
            return self.run(params[0][1] if params else "", named, proc=True)
        if proc.lower() == "sp_detach_db":
            try:
                self.registry.remove(params[0][1])
                return self.end_proc(b"", 0)
            except SqlError as e:
                return message(0xAA, e.number, str(e), e.severity) + self.end_proc(b"", DONE_ERROR)
        return message(0xAA, 2812, f"Could not find stored procedure '{proc}'.", 16) + self.end_proc(b"", DONE_ERROR)

    def end_proc(self, out, status):
        return out + b"\x79" + struct.pack("<i", 0) + done(status | self.inxact(), kind=0xFE)

    def inxact(self):
        return DONE_INXACT if self.transaction else 0

    def run(self, sql, params, proc):
        statements = split_statements(sql)
        out = b""
        try:
            for i, statement in enumerate(statements):
                more = 0 if i == len(statements) - 1 and not proc else DONE_MORE
                out += self.statement(statement.strip(), params, more, 0xFF if proc else 0xFD)
        except SqlError as e:
            out += message(0xAA, e.number, str(e), e.severity)
            return self.end_proc(out, DONE_ERROR) if proc else out + done(DONE_ERROR | self.inxact())
        except sqlite3.Error as e:
            out += message(0xAA, 102, f"{e} (statement: {statement[:200]})", 15)
            return self.end_proc(out, DONE_ERROR) if proc else out + done(DONE_ERROR | self.inxact())
        if not statements:
            out += done(self.inxact(), kind=0xFF if proc else 0xFD)
        return self.end_proc(out, 0) if proc else out

    def statement(self, sql, params, more, kind):
        status = more | self.inxact()
        m = re.match(r"(?is)use\s+(\[(?:[^\]]|\]\])*\]|\S+)$", sql)
        if m:
            old = self.database
            self.use(unquote(m.group(1)))
            return env_change(1, b_varchar(self.database), b_varchar(old)) + done(status, kind=kind)
        m = re.match(r"(?is)create\s+database\s+(\[(?:[^\]]|\]\])*\]|\w+)(.*)$", sql)
        if m:
            name, rest = unquote(m.group(1)), m.group(2)
            files = re.findall(r"(?i)filename\s*=\s*N?'((?:[^']|'')*)'", rest)
            attach = re.search(r"(?i)for\s+attach", rest) is not None
            path = file_path(files[0]) if files else os.path.join(self.server.folder, name + ".mdf")
            self.registry.add(name, path, create=not attach)
            return done(status, kind=kind)
        sql = re.sub(r"(?i)\b\w+\s+identity\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", sql)
        sql = re.sub(r"(?i)scope_identity\s*\(\s*\)", "last_insert_rowid()", sql)
        sql = re.sub(r"\bN'", "'", sql)
        if re.search(r"(?i)\bsys\.databases\b", sql):
            self.db.execute("DELETE FROM sys.databases")
            rows = [(n, i + 1, None) for i, n in enumerate(SYSTEM_DATABASES)]
            rows += [(e["name"], e["id"], e["path"]) for e in self.registry.entries]
            self.db.executemany("INSERT INTO sys.databases VALUES (?, ?, ?)", rows)
        used = {name: value for name, value in params.items() if re.search("@" + re.escape(name) + r"\b", sql, re.I)}
        cursor = self.db.execute(sql, used)
        if cursor.description is None:
            count = self.db.execute("SELECT changes()").fetchone()[0] if re.match(r"(?i)\s*(insert|update|delete)\b", sql) else None
            return done(status | (DONE_COUNT if count is not None else 0), count or 0, 0xC3, kind)
        rows = cursor.fetchall()
        names = [d[0] for d in cursor.description]
        declared = self.declared_types()
        types = [sql_type(declared.get(name.lower()), next((r[i] for r in rows if r[i] is not None), None))
                 for i, name in enumerate(names)]
        out = b"\x81" + struct.pack("<H", len(names))
        for name, t in zip(names, types):
            out += struct.pack("<IH", 0, 0x09) + type_info(t) + b_varchar(name)
        for row in rows:
            out += b"\xd1" + b"".join(encode_value(t, v) for t, v in zip(types, row))
        return out + done(status | DONE_COUNT, len(rows), CMD_SELECT, kind)

    def declared_types(self):
        types = {"name": "nvarchar(128)", "database_id": "int", "physical_name": "nvarchar(260)"}
        for (table,) in self.db.execute("SELECT name FROM sqlite_master WHERE type = 'table'").fetchall():
            for column in self.db.execute(f'PRAGMA table_info("{table}")').fetchall():
                types.setdefault(column[1].lower(), column[2])
        return types

    def transaction_request(self, payload):
        reader = Reader(payload)
        reader.skip_all_headers()
        request = reader.u16()
        if request == 5:
            self.db.execute("BEGIN")
            self.transaction += 1
            descriptor = struct.pack("<Q", self.transaction)
            return env_change(8, bytes([8]) + descriptor, b"\x00") + done(DONE_INXACT)
        if request in (7, 8):
            self.db.execute("COMMIT" if request == 7 else "ROLLBACK")
            descriptor = struct.pack("<Q", self.transaction)
            self.transaction = 0
            return env_change(9 if request == 7 else 10, b"\x00", bytes([8]) + descriptor) + done(0)
        return message(0xAA, 8509, "The transaction request is not supported by the stand-in.", 16) + done(DONE_ERROR)


class Server(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True


def main():
    parser = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    parser.add_argument("--data", required=True, help="the folder for registry.json and default database files")
    parser.add_argument("--port", type=int, default=1433)
    args = parser.parse_args()
    os.makedirs(args.data, exist_ok=True)
    server = Server(("127.0.0.1", args.port), Session)
    server.folder = os.path.abspath(args.data)
    server.registry = Registry(server.folder)
    print(f"SQL Server stand-in on 127.0.0.1:{args.port}, data in {server.folder}", flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
