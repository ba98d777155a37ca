#!/usr/bin/env python3
"""Stand-in for the server of the published update document, which Chech4Update reads.

Serves one JSON file (by default update.json beside this script) on 127.0.0.1 for every GET, so
the document can be edited between checks. Usage: update_server.py [port] [document]
"""
import http.server
import os
import sys

PORT = int(sys.argv[1]) if len(sys.argv) > 1 else 8750
DOCUMENT = sys.argv[2] if len(sys.argv) > 2 else os.path.join(os.path.dirname(os.path.abspath(__file__)), "update.json")


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        with open(DOCUMENT, "rb") as document:
            body = document.read()
        self.send_response(200)
        self.send_header("Content-Type", "application/json")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


http.server.HTTPServer(("127.0.0.1", PORT), Handler).serve_forever()
