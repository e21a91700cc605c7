#!/usr/bin/env python3
"""Stand-in for the gauge program that the gauge-control DLL talks to (a host program that can't
be had here). Listens on 127.0.0.1 at the port on its command line and answers the DLL stand-in's
request lines (see stubs/comgage_control.c):
  GET <key>          -> "0 <text>", or "1" when <key> was never set
  SET <key>=<text>   -> "0"
  TRIG               -> "0 <characteristic> <value>" for the oldest triggered value, "1" when none
Keys: "<field> <characteristic>" (value, nominal, usl, ucl, lcl, lsl, master1, master2, unit,
name), "register <number>", "ri <dataset> <sub-index>", "order", "scheme", "step".
Lines on standard input act as the gauge's operator:
  trigger <characteristic> <value>   the characteristic's measured value, queued as triggered
  name <characteristic> <text>
  scheme <text>
  step <text>
"""
import collections
import socketserver
import sys
import threading

store = {}
triggered = collections.deque()
lock = threading.Lock()


def answer(request):
    verb, _, rest = request.partition(" ")
    with lock:
        if verb == "GET":
            return f"0 {store[rest]}" if rest in store else "1"
        if verb == "SET":
            key, _, text = rest.partition("=")
            store[key] = text
            return "0"
        if verb == "TRIG" and triggered:
            return "0 %s %s" % triggered.popleft()
    return "1"


def operate(line):
    command, _, rest = line.strip().partition(" ")
    with lock:
        if command == "trigger":
            char, value = rest.split()
            store[f"value {char}"] = value
            triggered.append((char, value))
        elif command == "name":
            char, _, text = rest.partition(" ")
            store[f"name {char}"] = text
        elif command in ("scheme", "step"):
            store[command] = rest


class Connection(socketserver.StreamRequestHandler):
    def handle(self):
        print("connected", flush=True)
        for request in self.rfile:
            self.wfile.write((answer(request.decode().rstrip("\n")) + "\n").encode())
        print("disconnected", flush=True)


def main():
    socketserver.ThreadingTCPServer.allow_reuse_address = True
    server = socketserver.ThreadingTCPServer(("127.0.0.1", int(sys.argv[1])), Connection)
    print("listening on 127.0.0.1:%d" % server.server_address[1], flush=True)
    threading.Thread(target=lambda: [operate(line) for line in sys.stdin], daemon=True).start()
    server.serve_forever()


if __name__ == "__main__":
    main()
