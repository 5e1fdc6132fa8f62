# Stand-in for the relay station's picture server (the DB0QF addresses the player names): serves the
# pictures of stubs/relay as an HTTP proxy on 127.0.0.1, so that a player started with
# http_proxy=http://127.0.0.1:8091 fetches them from this machine.
import functools, http.server, os, sys, urllib.parse

class Relay(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        return super().translate_path(urllib.parse.urlsplit(path).path)

port = int(sys.argv[1]) if len(sys.argv) > 1 else 8091
folder = os.path.join(os.path.dirname(os.path.abspath(__file__)), "relay")
http.server.ThreadingHTTPServer(("127.0.0.1", port), functools.partial(Relay, directory=folder)).serve_forever()
