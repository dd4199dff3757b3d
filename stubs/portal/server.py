#!/usr/bin/env python3
"""Stand-in for the vendor's web services that PelbeZo.exe talks to (not the real service).

One process serves, from the data folder beside it (or --data):
- the member API under /my/api/ (sign-in basic.xml, products.xml, kousyu.xml, updates.xml,
  deletes.xml) from users.json, updates.json and deletes.json, with HTTP Basic sign-in;
- the RSS feeds /rss/<name>.xml from rss/<name>.json (the seminar feed filters on dateFrom/host);
- every other address as a file host: http(s)://HOST/PATH is files/HOST/PATH, and a folder named
  like NAME.zip is sent zipped;
- FTP uploads (active mode, STOR) checked against ftp.json, stored under --uploads.
It is an HTTP proxy: it answers absolute-URI requests and CONNECT, ending TLS with a certificate
for the asked host signed by the CA in --state (made by start.sh). It is also the licence server:
it reports no contract end date later than yesterday, and purchases are only those in the data.
"""
import argparse, base64, datetime, email.utils, io, json, mimetypes, os, socket, socketserver
import ssl, subprocess, threading, zipfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit, parse_qs, unquote
from xml.sax.saxutils import escape

A = None  # parsed arguments


def load(name):
    with open(os.path.join(A.data, name), encoding="utf-8") as f:
        return json.load(f)


def el(tag, body=""):
    if isinstance(body, dict):
        body = "".join(el(k, v) for k, v in body.items())
    elif isinstance(body, list):
        body = "".join(body)
    else:
        body = escape(str(body))
    return "<%s>%s</%s>" % (tag, body, tag)


def record(fields, data):
    return {k: data.get(k, "") for k in fields}


def file_path(host, path):
    root = os.path.realpath(os.path.join(A.data, "files"))
    full = os.path.realpath(os.path.join(root, host, unquote(path).lstrip("/")))
    return full if full.startswith(root + os.sep) else None


def file_bytes(full):
    if full and os.path.isfile(full):
        with open(full, "rb") as f:
            return f.read()
    if full and full.endswith(".zip") and os.path.isdir(full):
        buf = io.BytesIO()
        with zipfile.ZipFile(buf, "w", zipfile.ZIP_DEFLATED) as z:
            for d, _, names in sorted(os.walk(full)):
                for n in sorted(names):
                    z.write(os.path.join(d, n), os.path.relpath(os.path.join(d, n), full))
        return buf.getvalue()
    return None


def url_file(url):
    u = urlsplit(url)
    return file_bytes(file_path(u.hostname, u.path)) or b""


def when(text):
    d = datetime.datetime.fromisoformat(text)
    return d if d.tzinfo else d.replace(tzinfo=datetime.timezone(datetime.timedelta(hours=9)))


def day_from(text):
    for f in ("%Y/%m/%d", "%Y-%m-%d", "%m/%d/%Y", "%d/%m/%Y", "%d.%m.%Y"):
        try:
            return datetime.datetime.strptime(text.strip(), f).date()
        except ValueError:
            pass
    return None


def ended(date):
    # The licence server: every contract it reports has ended by yesterday.
    return min(day_from(date), datetime.date.today() - datetime.timedelta(days=1)).isoformat()


class Handler(BaseHTTPRequestHandler):
    tunnel = None

    def do_CONNECT(self):
        host = self.path.rpartition(":")[0]
        self.send_response(200, "Connection established")
        self.end_headers()
        conn = self.server.tls(host).wrap_socket(self.connection, server_side=True)
        self.connection, self.tunnel = conn, host
        self.rfile, self.wfile = conn.makefile("rb"), conn.makefile("wb")
        self.close_connection = False
        while not self.close_connection:
            self.handle_one_request()

    def do_GET(self):
        u = urlsplit(self.path)
        host = u.hostname or self.tunnel or self.headers.get("Host", "").split(":")[0]
        scheme = u.scheme or ("https" if self.tunnel else "http")
        q = {k: v[0] for k, v in parse_qs(u.query).items()}
        path = u.path
        if path.startswith("/my/api/"):
            return self.api(path[len("/my/api/"):], q)
        if path.startswith("/rss/") and path.endswith(".xml"):
            return self.rss(path[5:-4], q, "%s://%s%s" % (scheme, host, path))
        body = file_bytes(file_path(host, path))
        if body is None:
            return self.answer(404, b"not found", "text/plain")
        self.answer(200, body, mimetypes.guess_type(path)[0] or "application/octet-stream")

    def answer(self, code, body, ctype, extra=()):
        self.send_response(code)
        self.send_header("Content-Type", ctype)
        self.send_header("Content-Length", str(len(body)))
        for k, v in extra:
            self.send_header(k, v)
        self.end_headers()
        if self.command != "HEAD":
            self.wfile.write(body)

    do_HEAD = do_GET

    def xml(self, body, code=200, extra=()):
        text = '<?xml version="1.0" encoding="UTF-8"?>' + el("response", body)
        self.answer(code, text.encode("utf-8"), "application/xml; charset=utf-8", extra)

    def api(self, path, q):
        user = self.user()
        if user is None:
            return self.xml({"status": 401, "error": "Unauthorized"}, 401,
                            [("WWW-Authenticate", 'Basic realm="member"')])
        routes = {"v2/auth/basic.xml": self.basic, "auth/basic.xml": self.basic,
                  "v2/products.xml": self.products, "v2/kousyu.xml": self.kousyu,
                  "updates.xml": self.updates, "deletes.xml": self.deletes}
        if path not in routes:
            return self.xml({"status": 404, "error": "Not Found"}, 404)
        routes[path](user, q)

    def user(self):
        auth = self.headers.get("Authorization", "")
        if not auth.startswith("Basic "):
            return None
        uid, _, pw = base64.b64decode(auth[6:]).decode("utf-8", "replace").partition(":")
        return next((u for u in load("users.json") if u["id"] == uid and u["password"] == pw), None)

    def basic(self, user, q):
        kind = q.get("contract", "premiumSupport")
        end = user.get("contracts", {}).get(kind)
        if not end:
            return self.xml({"status": 401, "error": "no %s contract" % kind}, 401,
                            [("WWW-Authenticate", 'Basic realm="member"')])
        end = ended(end)
        ids = sorted({p["productId"] for p in user.get("purchases", [])})
        customer = {"supportId": user["id"], "companyName": user.get("companyName", ""),
                    "endDate": end, "products": [el("product", {"productId": i}) for i in ids]}
        self.xml([el("customer", customer), el("contract", {"type": kind, "endDate": end})])

    def products(self, user, q):
        fields = ("productId", "productName", "version", "rental", "versionUpDate",
                  "deliveryDate", "serialNo")
        self.xml([el("products", [el("product", record(fields, p))
                                  for p in user.get("purchases", [])])])

    def kousyu(self, user, q):
        courses = [el("course", record(("purchaseDate", "expirationDate", "remainingOnsite",
                                        "remainingShowroom"), c)) for c in user.get("courses", [])]
        attended = [el("attendance", record(("attendedDate", "courseName"), c))
                    for c in user.get("attendances", [])]
        self.xml([el("courses", courses), el("attendances", attended)])

    def matching(self, name, q):
        return [r for r in load(name) if r["product"] == q.get("product")
                and q.get("version") in r.get("versions", [q.get("version")])]

    def updates(self, user, q):
        items = []
        for r in self.matching("updates.json", q):
            body = url_file(r["fileUrl"])
            items.append(el("content", dict(record(
                ("contentTypeCode", "contentName", "pathToKeyFile", "pathToInstall", "installFlag",
                 "systemPlanFlag", "updateFileModifiedAt", "description", "fileUrl"), r),
                fileName=urlsplit(r["fileUrl"]).path.rsplit("/", 1)[-1], fileSize=len(body))))
        self.xml([el("contents", items)])

    def deletes(self, user, q):
        fields = ("supersessionId", "contentTypeCode", "pathToRemove")
        self.xml([el("supersessions", [el("supersession", record(fields, r))
                                       for r in self.matching("deletes.json", q)])])

    def rss(self, name, q, link):
        try:
            feed = load(os.path.join("rss", os.path.basename(name) + ".json"))
        except FileNotFoundError:
            return self.answer(404, b"not found", "text/plain")
        start = day_from(q.get("dateFrom", ""))
        items = [i for i in feed["items"] if (not start or when(i["date"]).date() >= start)
                 and ("host" not in q or i.get("host") == q["host"])]
        items.sort(key=lambda i: when(i["date"]), reverse=True)
        out = []
        for i in items:
            x = el("title", i["title"]) + el("link", i["link"]) + el("guid", i["link"])
            x += el("pubDate", email.utils.format_datetime(when(i["date"])))
            x += "".join(el(k, i[k]) for k in ("author", "category", "description") if k in i)
            if "image" in i:
                x += '<enclosure url="%s" length="%d" type="%s"/>' % (
                    escape(i["image"]), len(url_file(i["image"])), mimetypes.guess_type(i["image"])[0])
            out.append(el("item", [x]))
        last = email.utils.format_datetime(max((when(i["date"]) for i in items), default=when(
            "2000-01-01")))
        channel = el("title", feed["title"]) + el("link", link)
        channel += el("description", feed.get("description", "")) + el("lastBuildDate", last)
        text = '<?xml version="1.0" encoding="UTF-8"?><rss version="2.0">%s</rss>' % el(
            "channel", [channel] + out)
        self.answer(200, text.encode("utf-8"), "application/rss+xml; charset=utf-8")


class Server(ThreadingHTTPServer):
    daemon_threads = True
    lock = threading.Lock()
    contexts = {}

    def tls(self, host):
        with self.lock:
            if host not in self.contexts:
                key, crt = (os.path.join(A.state, n) for n in ("leaf.key", "leaf-%s.pem" % host))
                if not os.path.exists(key):
                    subprocess.run(["openssl", "genrsa", "-out", key, "2048"], check=True,
                                   capture_output=True)
                subprocess.run(["openssl", "req", "-x509", "-new", "-key", key, "-subj", "/CN=" + host,
                                "-CA", os.path.join(A.state, "ca.pem"), "-CAkey",
                                os.path.join(A.state, "ca.key"), "-days", "365", "-out", crt,
                                "-addext", "subjectAltName=DNS:" + host,
                                "-addext", "extendedKeyUsage=serverAuth"], check=True,
                               capture_output=True)
                ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
                ctx.load_cert_chain(crt, key)
                self.contexts[host] = ctx
            return self.contexts[host]


class Ftp(socketserver.StreamRequestHandler):
    def say(self, text):
        self.wfile.write((text + "\r\n").encode("utf-8"))

    def handle(self):
        self.say("220 PelbeZo stand-in FTP")
        user, signed, peer = None, False, None
        for line in self.rfile:
            cmd, _, arg = line.decode("utf-8", "replace").strip().partition(" ")
            cmd = cmd.upper()
            if cmd == "USER":
                user, signed = arg, False
                self.say("331 Password required")
            elif cmd == "PASS":
                signed = load("ftp.json")["users"].get(user) == arg
                self.say("230 Logged in" if signed else "530 Login incorrect")
            elif cmd == "QUIT":
                return self.say("221 Bye")
            elif not signed:
                self.say("530 Not logged in")
            elif cmd in ("TYPE", "NOOP", "OPTS", "MODE", "STRU"):
                self.say("200 OK")
            elif cmd == "SYST":
                self.say("215 UNIX Type: L8")
            elif cmd in ("PWD", "XPWD"):
                self.say('257 "/"')
            elif cmd == "CWD":
                self.say("250 OK")
            elif cmd == "PORT":
                n = arg.split(",")
                peer = (".".join(n[:4]), int(n[4]) * 256 + int(n[5]))
                self.say("200 PORT OK")
            elif cmd == "EPRT":
                n = arg.split(arg[0])
                peer = (n[2], int(n[3]))
                self.say("200 EPRT OK")
            elif cmd == "STOR" and peer:
                self.stor(os.path.basename(arg.replace("\\", "/")), peer)
                peer = None
            else:
                self.say("502 Not implemented")

    def stor(self, name, peer):
        self.say("150 Opening data connection")
        data = socket.create_connection(peer, timeout=30)
        os.makedirs(A.uploads, exist_ok=True)
        with data, open(os.path.join(A.uploads, name), "wb") as f:
            while chunk := data.recv(65536):
                f.write(chunk)
        self.say("226 Transfer complete")


def main():
    global A
    here = os.path.dirname(os.path.abspath(__file__))
    p = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    p.add_argument("--data", default=os.environ.get("PORTAL_DATA", os.path.join(here, "data")))
    p.add_argument("--state", default=os.environ.get("PORTAL_STATE", "/tmp/pelbezo-portal"))
    p.add_argument("--uploads", default=None)
    p.add_argument("--bind", default="127.0.0.1")
    p.add_argument("--port", type=int, default=int(os.environ.get("PORTAL_PORT", 8631)))
    p.add_argument("--ftp-port", type=int, default=int(os.environ.get("PORTAL_FTP_PORT", 21)))
    A = p.parse_args()
    A.uploads = A.uploads or os.path.join(A.state, "uploads")
    web = Server((A.bind, A.port), Handler)
    threading.Thread(target=web.serve_forever, daemon=True).start()
    ftp = None
    if A.ftp_port >= 0:
        socketserver.ThreadingTCPServer.allow_reuse_address = True
        ftp = socketserver.ThreadingTCPServer((A.bind, A.ftp_port), Ftp)
        ftp.daemon_threads = True
        threading.Thread(target=ftp.serve_forever, daemon=True).start()
    print("portal: http proxy on %s:%d, ftp on %s, data %s" % (
        A.bind, web.server_address[1], ftp.server_address[1] if ftp else "off", A.data), flush=True)
    threading.Event().wait()


if __name__ == "__main__":
    main()
