#!/usr/bin/env python3
"""Stand-in for an Easy I/O module: a plain Modbus RTU slave on a pseudo-terminal.

Holds one register table (read from a data file), answers FC03/06/16 with a correct CRC, applies writes,
answers exception 02 for registers outside its table and 03 for a bad count, and stays silent for other
slave ids and frames with a bad CRC. /dev/ttyUSB<N> is linked to its pty so SerialPort.GetPortNames lists
it. With --save, the whole table is written to a file after every applied write and on exit.

  modbus_slave.py --table FILE --link /dev/ttyUSB0 [--address 1] [--save FILE]
"""
import argparse, os, pty, select, signal, sys, time, tty


def crc16(data):
    crc = 0xFFFF
    for b in data:
        crc ^= b
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return crc


def with_crc(body):
    c = crc16(body)
    return bytes(body) + bytes([c & 0xFF, c >> 8])


def load_table(path):
    table = {}
    for line in open(path, encoding="utf-8"):
        line = line.split("#", 1)[0].split()
        if len(line) < 2:
            continue
        value = int(line[1], 0) & 0xFFFF
        first, _, last = line[0].partition("-")
        for a in range(int(first, 0), int(last or first, 0) + 1):
            table[a] = value
    return table


class Slave:
    def __init__(self, table, address, save):
        self.table, self.address, self.save = table, address, save

    def write_save(self):
        if not self.save:
            return
        tmp = self.save + ".tmp"
        with open(tmp, "w") as f:
            for a in sorted(self.table):
                f.write(f"{a} {self.table[a]}\n")
        os.replace(tmp, self.save)

    @staticmethod
    def expected_length(buf):
        """Length of the frame that starts buf, None while unknown, 0 for an unknown function code."""
        if len(buf) < 2:
            return None
        if buf[1] in (3, 6):
            return 8
        if buf[1] == 16:
            return 9 + buf[6] if len(buf) >= 7 else None
        return 0

    def answer(self, frame):
        """The reply to one complete frame, or None for no reply."""
        if crc16(frame[:-2]) != frame[-2] | (frame[-1] << 8) or frame[0] != self.address:
            return None
        fc, start = frame[1], (frame[2] << 8) | frame[3]
        value = (frame[4] << 8) | frame[5]
        if fc == 3:
            if not 1 <= value <= 125:
                return self.exception(fc, 3)
            regs = range(start, start + value)
            if any(a not in self.table for a in regs):
                return self.exception(fc, 2)
            data = b"".join(bytes([self.table[a] >> 8, self.table[a] & 0xFF]) for a in regs)
            return with_crc(bytes([self.address, 3, 2 * value]) + data)
        if fc == 6:
            if start not in self.table:
                return self.exception(fc, 2)
            self.table[start] = value
            self.write_save()
            return bytes(frame)
        count = value
        if not 1 <= count <= 123 or frame[6] != 2 * count:
            return self.exception(fc, 3)
        regs = range(start, start + count)
        if any(a not in self.table for a in regs):
            return self.exception(fc, 2)
        for i, a in enumerate(regs):
            self.table[a] = (frame[7 + 2 * i] << 8) | frame[8 + 2 * i]
        self.write_save()
        return with_crc(bytes(frame[:6]))

    def exception(self, fc, code):
        return with_crc(bytes([self.address, fc | 0x80, code]))


def open_link(link, save):
    """Opens a raw pty linked as link and returns its master side; SIGTERM/SIGINT save, remove the link and exit."""
    master, slave_fd = pty.openpty()
    tty.setraw(slave_fd)
    tty.setraw(master)
    if os.path.lexists(link):
        os.remove(link)
    os.symlink(os.ttyname(slave_fd), link)

    def stop(*_):
        save()
        if os.path.islink(link):
            os.remove(link)
        sys.exit(0)

    signal.signal(signal.SIGTERM, stop)
    signal.signal(signal.SIGINT, stop)
    save()
    return master


def main():
    ap = argparse.ArgumentParser()
    ap.add_argument("--table", required=True)
    ap.add_argument("--link", required=True)
    ap.add_argument("--address", type=int, default=1)
    ap.add_argument("--save")
    args = ap.parse_args()
    slave = Slave(load_table(args.table), args.address, args.save)
    master = open_link(args.link, slave.write_save)
    buf, last = bytearray(), time.monotonic()
    while True:
        ready, _, _ = select.select([master], [], [], 0.05)
        now = time.monotonic()
        if buf and now - last > 0.1:
            buf.clear()
        if not ready:
            continue
        try:
            data = os.read(master, 512)
        except OSError:
            time.sleep(0.05)
            continue
        buf += data
        last = now
        while True:
            n = Slave.expected_length(buf)
            if n == 0:
                buf.clear()
            if not n or len(buf) < n:
                break
            frame, buf = bytes(buf[:n]), buf[n:]
            reply = slave.answer(frame)
            if reply is None:
                buf.clear()
            else:
                os.write(master, reply)


if __name__ == "__main__":
    main()
