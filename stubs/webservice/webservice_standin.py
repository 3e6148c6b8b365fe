#!/usr/bin/env python3
"""Stand-in for the maker's web service that Practice2 calls (My.Settings.serviceUrl).

It is NOT the real service. It listens on 127.0.0.1 only and answers form-encoded POSTs:
  /license    licence registration: ALWAYS refused with "1" (wrong pass code); it grants nothing
  /status     status posts        -> "OK", appended to the log file
  /exception  exception-log posts -> "OK", appended to the log file
  /message    the advertising messages it was started with, one per line
  anything else (e.g. /)          -> "OK" (the program's "is the network there" probe)
Every post is appended to the log file, one line each: time, path, then the fields.

Start: python3 stubs/webservice/webservice_standin.py [--port 8750] [--log webservice_standin.log]
                                                       [--message TEXT ...] [--messages-file FILE]
--port 0 picks a free port. The first line printed is "listening on http://127.0.0.1:PORT/".
"""
import argparse
import datetime
import http.server
import urllib.parse


def main():
    ap = argparse.ArgumentParser(description="Stand-in for Practice2's web service")
    ap.add_argument("--port", type=int, default=8750)
    ap.add_argument("--log", default="webservice_standin.log")
    ap.add_argument("--message", action="append", default=[], help="an advertising message (repeatable)")
    ap.add_argument("--messages-file", help="a file of advertising messages, one per line")
    args = ap.parse_args()

    messages = list(args.message)
    if args.messages_file:
        with open(args.messages_file, encoding="utf-8") as f:
            messages += [line.strip() for line in f if line.strip()]

    class Handler(http.server.BaseHTTPRequestHandler):
        def do_POST(self):
            length = int(self.headers.get("Content-Length") or 0)
            fields = urllib.parse.parse_qs(self.rfile.read(length).decode("utf-8"), keep_blank_values=True)
            path = self.path.strip("/")
            with open(args.log, "a", encoding="utf-8") as log:
                log.write("\t".join([datetime.datetime.now().isoformat(" ", "seconds"), path or "/"]
                                    + ["%s=%s" % (k, v[0]) for k, v in fields.items()]) + "\n")
            if path == "license":
                answer = "1"
            elif path == "message":
                answer = "\n".join(messages)
            else:
                answer = "OK"
            body = answer.encode("utf-8")
            self.send_response(200)
            self.send_header("Content-Type", "text/plain; charset=utf-8")
            self.send_header("Content-Length", str(len(body)))
            self.end_headers()
            self.wfile.write(body)

        def log_message(self, *a):
            pass

    server = http.server.ThreadingHTTPServer(("127.0.0.1", args.port), Handler)
    print("listening on http://127.0.0.1:%d/" % server.server_port, flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
