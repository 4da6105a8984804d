#!/usr/bin/env python3
"""Stand-in for the patch host that Form2 downloads from; it is not the real server.

Makes wotlk/Patch-A.MPQ (8 MB of random bytes) in a temporary folder when it starts and
serves it over HTTP on 127.0.0.1 with python's http.server, a little at a time so that
Form2's progress bar visibly moves. Usage: python3 stubs/patch_server.py [PORT] (8765).
"""
import functools
import http.server
import os
import sys
import tempfile
import time


class SlowHandler(http.server.SimpleHTTPRequestHandler):
    def copyfile(self, source, outputfile):
        while chunk := source.read(64 * 1024):
            outputfile.write(chunk)
            time.sleep(0.03)


root = tempfile.mkdtemp()
os.mkdir(os.path.join(root, "wotlk"))
with open(os.path.join(root, "wotlk", "Patch-A.MPQ"), "wb") as patch:
    patch.write(os.urandom(8 * 1024 * 1024))
port = int(sys.argv[1]) if len(sys.argv) > 1 else 8765
handler = functools.partial(SlowHandler, directory=root)
http.server.ThreadingHTTPServer(("127.0.0.1", port), handler).serve_forever()
