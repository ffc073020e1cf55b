# Stand-in for the update server (updates.example), which can't be had here.
# Serves ver.txt and MTBB.exe from the folder named on the command line under /MTBB/, and
# answers requests in proxy form (GET http://updates.example/MTBB/ver.txt), so the program
# reaches it through http_proxy=http://127.0.0.1:PORT with its URLs unchanged.
# Use: python3 updateserver.py PORT FOLDER
import functools
import http.server
import sys
import urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def do_GET(self):
        path = urllib.parse.urlsplit(self.path).path
        if not path.startswith("/MTBB/"):
            self.send_error(404)
            return
        self.path = path[len("/MTBB"):]
        super().do_GET()


port, folder = int(sys.argv[1]), sys.argv[2]
http.server.ThreadingHTTPServer(("127.0.0.1", port), functools.partial(Handler, directory=folder)).serve_forever()
