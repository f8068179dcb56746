#!/usr/bin/env python3
# Stand-in for the update server (http://updates.example/...), whose host name is fixed in the
# programs' code. It serves the files of one folder (update.txt, ahi_update/setup.exe) over HTTP on
# 127.0.0.1 and also takes proxy-style requests (GET http://updates.example/update.txt), so a
# program started with http_proxy=http://127.0.0.1:PORT reaches it.
# Usage: updateserver.py FOLDER [PORT]   (no PORT or 0: a free port); prints the port, then serves.
import functools, http.server, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        # An absolute URI names the host it is meant for: only its path counts here.
        return super().translate_path(urllib.parse.urlsplit(path).path)


folder, port = sys.argv[1], int(sys.argv[2]) if len(sys.argv) > 2 else 0
server = http.server.ThreadingHTTPServer(("127.0.0.1", port), functools.partial(Handler, directory=folder))
print(server.server_address[1], flush=True)
server.serve_forever()
