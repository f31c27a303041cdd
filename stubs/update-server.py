# Stand-in for the BelneTor update server, which cannot be had here.
# Usage: python3 stubs/update-server.py PORT FOLDER
# Listens on 127.0.0.1:PORT and answers a GET with the file of FOLDER named by the last part of the
# request's path (404 when there is none), whatever host the request names, so it also serves as
# the HTTP proxy that http_proxy=http://127.0.0.1:PORT points the program at.
import os
import sys
from http.server import BaseHTTPRequestHandler, HTTPServer
from urllib.parse import urlsplit

folder = sys.argv[2]


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        name = os.path.basename(urlsplit(self.path).path)
        target = os.path.join(folder, name)
        if not name or not os.path.isfile(target):
            self.send_error(404)
            return
        with open(target, 'rb') as f:
            body = f.read()
        self.send_response(200)
        self.send_header('Content-Type', 'text/plain')
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        self.wfile.write(body)


HTTPServer(('127.0.0.1', int(sys.argv[1])), Handler).serve_forever()
