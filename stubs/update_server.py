#!/usr/bin/env python3
# Stands in for the vendor's update servers (http://www.tcm-helper.example/update/123.txt, the
# version number, and the installer under http://www.tcm-assist.example/update/), which do not
# exist. Serves FOLDER/<host>/<path> on 127.0.0.1:PORT, also to proxy requests (absolute-URI
# request lines), so the program reaches it through http_proxy=http://127.0.0.1:PORT.
# Usage: update_server.py PORT FOLDER
import http.server, os, sys, urllib.parse

class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        host = url.hostname or self.headers["Host"].split(":")[0]
        path = os.path.join(sys.argv[2], host, urllib.parse.unquote(url.path).lstrip("/"))
        if not os.path.isfile(path):
            return self.send_error(404)
        data = open(path, "rb").read()
        self.send_response(200)
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)

http.server.HTTPServer(("127.0.0.1", int(sys.argv[1])), Handler).serve_forever()
