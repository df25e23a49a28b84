# Stand-in for the update server (host updates.example), which can't be had here.
# FTP (pyftpdlib): the folder given as the first argument is the FTP root; UpdateLoader fetches
#   ftp://updates.example/updates/files/<file> from <root>/updates/files/<file> with the account it names.
# HTTPS on port 10090: /edgev81/prod/pub/apc.php?package=eta&type=version answers {"build":"M.m"},
#   M.m being the text of <root>/updates/files/VERSION (the version kept with the served files).
import json, os, ssl, sys, threading
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit, parse_qs
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

root, cert, key = sys.argv[1], sys.argv[2], sys.argv[3]
files = os.path.join(root, "updates", "files")


class VersionHandler(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urlsplit(self.path)
        q = parse_qs(url.query)
        version = os.path.join(files, "VERSION")
        if url.path != "/edgev81/prod/pub/apc.php" or q.get("package") != ["eta"] or q.get("type") != ["version"] or not os.path.isfile(version):
            self.send_error(404)
            return
        with open(version) as f:
            body = json.dumps({"build": f.read().strip()}).encode()
        self.send_response(200)
        self.send_header("Content-Type", "application/json")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


https = ThreadingHTTPServer(("127.0.0.1", 10090), VersionHandler)
context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.load_cert_chain(cert, key)
https.socket = context.wrap_socket(https.socket, server_side=True)
threading.Thread(target=https.serve_forever, daemon=True).start()

authorizer = DummyAuthorizer()
authorizer.add_user("YOUR_FTP_USER", "YOUR_FTP_PASSWORD", root, perm="elr")
FTPHandler.authorizer = authorizer
FTPHandler.passive_ports = range(60000, 60100)
FTPServer(("127.0.0.1", 21), FTPHandler).serve_forever()
