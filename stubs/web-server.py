#!/usr/bin/env python3
"""Stand-in for the update host that part 1 names, which can't be had here: an HTTP proxy that
answers each proxied request (GET http://<host>/<path>) from ROOT/<host>/<path>.
Usage: web-server.py PORT [ROOT]; ROOT is stubs/web by default."""
import functools, http.server, os, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        url = urllib.parse.urlsplit(path)
        return super().translate_path("/" + (url.hostname or "") + url.path)


root = sys.argv[2] if len(sys.argv) > 2 else os.path.join(os.path.dirname(os.path.abspath(__file__)), "web")
http.server.ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1])), functools.partial(Handler, directory=root)).serve_forever()
