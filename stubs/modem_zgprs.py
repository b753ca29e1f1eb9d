#!/usr/bin/env python3
"""Stand-in for the GSM module of Easy Z-GPRS (part 005): an AT-command modem on a pseudo-terminal.

Keeps the module's script files, start script, script start mode and CMUX settings in memory and answers the
#...SCRIPT commands the program sends, computed from what it received. /dev/ttyUSB<N> is linked to its pty so
SerialPort.GetPortNames lists it; any baud rate works. Commands end in CR (CRLF accepted), replies end in CRLF,
no echo. --files seeds the files from a folder; --save writes the files and the settings to a folder after
every change (files/<name>, stato.txt) and on exit.

  modem_zgprs.py --link /dev/ttyUSB7 [--files DIR] [--save DIR]
"""
import argparse, os, select, shutil, sys, time
sys.path.insert(0, os.path.dirname(os.path.abspath(__file__)))
import modbus_slave

BAUDS = (115200, 57600, 38400, 19200, 9600, 4800, 2400, 1200, 300)


class Modem:
    def __init__(self, files, save):
        self.files, self.hidden = {}, set()
        self.start, self.startmode, self.cmux, self.selint = "", (1, 10), (0, 115200), 0
        self.save = save
        if files:
            for n in sorted(os.listdir(files)):
                p = os.path.join(files, n)
                if os.path.isfile(p):
                    self.files[n] = open(p, "rb").read()
        self.pending = None  # (name, size, hidden) while #WSCRIPT receives its bytes

    def write_save(self):
        if not self.save:
            return
        d = os.path.join(self.save, "files")
        shutil.rmtree(d, ignore_errors=True)
        os.makedirs(d)
        for n, b in self.files.items():
            open(os.path.join(d, n), "wb").write(b)
        with open(os.path.join(self.save, "stato.tmp"), "w") as f:
            f.write(f"ESCRIPT={self.start}\nSTARTMODESCR={self.startmode[0]},{self.startmode[1]}\n"
                    f"CMUXSCR={self.cmux[0]},{self.cmux[1]}\nSELINT={self.selint}\nHIDDEN={','.join(sorted(self.hidden))}\n")
        os.replace(os.path.join(self.save, "stato.tmp"), os.path.join(self.save, "stato.txt"))

    @staticmethod
    def name(arg):
        arg = arg.strip()
        return arg[1:-1] if len(arg) >= 2 and arg[0] == arg[-1] == '"' else None

    def command(self, line):
        """Reply lines to one command line (without its CR)."""
        up = line.upper()
        if not up.startswith("AT"):
            return ["ERROR"]
        cmd, arg = up[2:], line[2:]
        if cmd == "":
            return ["OK"]
        if cmd == "#SELINT=2":
            self.selint = 2
            self.write_save()
            return ["OK"]
        if cmd == "#CMUXSCR?":
            return [f"#CMUXSCR: {self.cmux[0]},{self.cmux[1]}", "OK"]
        if cmd == "#STARTMODESCR?":
            return [f"#STARTMODESCR: {self.startmode[0]},{self.startmode[1]}", "OK"]
        if cmd == "#ESCRIPT?":
            return [f'#ESCRIPT: "{self.start}"', "OK"]
        if cmd == "#REBOOT":
            return ["OK"]
        if cmd == "#LSCRIPT":
            return [f'#LSCRIPT: "{n}",{len(b)}' for n, b in self.files.items()] + \
                   [f"#LSCRIPT: free bytes: {2000000 - sum(len(b) for b in self.files.values())}", "OK"]
        key, _, val = arg.partition("=")
        key = key.upper()
        try:
            if key == "#CMUXSCR":
                en, rate = (int(v) for v in val.split(","))
                if en not in (0, 1) or rate not in BAUDS:
                    return ["ERROR"]
                self.cmux = (en, rate)
            elif key == "#STARTMODESCR":
                mode, delay = (int(v) for v in val.split(","))
                if not (0 <= mode <= 2 and 10 <= delay <= 60):
                    return ["ERROR"]
                self.startmode = (mode, delay)
            elif key == "#ESCRIPT":
                n = self.name(val)
                if n is None or (n and n not in self.files):
                    return ["ERROR"]
                self.start = n
            elif key == "#DSCRIPT":
                n = self.name(val)
                if n not in self.files:
                    return ["ERROR"]
                del self.files[n]
                self.hidden.discard(n)
            elif key == "#RSCRIPT":
                n = self.name(val)
                if n not in self.files or n in self.hidden:
                    return ["ERROR"]
                body = self.files[n].decode("latin-1").replace("\r\n", "\n").split("\n")
                if body and body[-1] == "":
                    body.pop()
                return ["<<<"] + body + ["OK"]
            elif key == "#WSCRIPT":
                parts = val.split(",")
                n, size = self.name(parts[0]), int(parts[1])
                hide = len(parts) > 2 and int(parts[2]) == 1
                if n is None or not n or size < 0:
                    return ["ERROR"]
                self.pending = (n, size, hide)
                return [">>>"]
            else:
                return ["ERROR"]
        except (ValueError, IndexError):
            return ["ERROR"]
        self.write_save()
        return ["OK"]

    def data(self, buf):
        """Consumes buf (bytearray); returns the reply bytes."""
        out = []
        while buf:
            if self.pending:
                n, size, hide = self.pending
                if len(buf) < size:
                    break
                self.files[n] = bytes(buf[:size])
                (self.hidden.add if hide else self.hidden.discard)(n)
                del buf[:size]
                self.pending = None
                self.write_save()
                out.append("OK")
                continue
            # Ctrl-Z, ESC and +++ outside a command are ignored
            while buf and (buf[0] in (0x1A, 0x1B) or buf[:3] == b"+++"):
                del buf[:3 if buf[:3] == b"+++" else 1]
            i = next((k for k, c in enumerate(buf) if c in (13, 10)), -1)
            if i < 0:
                break
            line = buf[:i].decode("latin-1").strip()
            del buf[:i + 1]
            if line:
                out += self.command(line)
        return "".join(l + "\r\n" for l in out).encode("latin-1")


def main():
    ap = argparse.ArgumentParser()
    ap.add_argument("--link", required=True)
    ap.add_argument("--files")
    ap.add_argument("--save")
    args = ap.parse_args()
    modem = Modem(args.files, args.save)
    master = modbus_slave.open_link(args.link, modem.write_save)
    buf, last = bytearray(), time.monotonic()
    while True:
        ready, _, _ = select.select([master], [], [], 0.5)
        # a line or a #WSCRIPT upload left unfinished for a second (a program that closed the port) is dropped
        if (buf or modem.pending) and time.monotonic() - last > 1.0:
            buf.clear()
            modem.pending = None
        if not ready:
            continue
        try:
            buf += os.read(master, 4096)
        except OSError:
            select.select([], [], [], 0.05)
            continue
        last = time.monotonic()
        reply = modem.data(buf)
        if reply:
            os.write(master, reply)


if __name__ == "__main__":
    main()
