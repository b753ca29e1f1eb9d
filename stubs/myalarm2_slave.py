#!/usr/bin/env python3
"""Stand-in for the MyAlarm2 / Z-GPRS2 GSM unit: modbus_slave.py plus the unit's command mailbox at 9000.

Same command line and table as modbus_slave.py. Writes are stored as there; after every write that starts at
9000 the unit reports "done" (9000 = 0x8000) and runs the SIM phone book commands on a book of its own:
  [0x42, slot, 10-register number]  set (slot 0: first free slot; number "0": delete the slot)
  [0x41, slot]                      get: 9002-9011 = the number (zeros when empty), 9000 = 0x8100 (0x0100: not reserved)
  0x40                              clear the book
Table lines "# @sim SLOT NUMBER" put numbers in the book at start; "# @simNumbers ADDR" names the unit's simNumbers registers: ADDR low byte = slots (from the
table), ADDR+1 low byte = numbers in the book (kept up to date; high byte 0 = clear finished).
"""
import os, sys
sys.path.insert(0, os.path.dirname(os.path.abspath(__file__)))
import modbus_slave

MAILBOX = 9000


class MyAlarm2Slave(modbus_slave.Slave):
    def __init__(self, table, address, save):
        super().__init__(table, address, save)
        self.sim = {}
        self.simnumbers = None
        path = sys.argv[sys.argv.index("--table") + 1]
        for line in open(path, encoding="utf-8"):
            parts = line.split()
            if len(parts) == 3 and parts[:2] == ["#", "@simNumbers"]:
                self.simnumbers = int(parts[2], 0)
            if len(parts) == 4 and parts[:2] == ["#", "@sim"]:
                text = parts[3].encode("latin-1").ljust(20, b"\0")
                self.sim[int(parts[2])] = [(text[2 * i] << 8) | text[2 * i + 1] for i in range(10)]
        if self.simnumbers is not None:
            self.table[self.simnumbers + 1] = len(self.sim) & 0xFF

    def answer(self, frame):
        reply = super().answer(frame)
        if reply is None or reply[1] & 0x80 or frame[1] not in (6, 16) or ((frame[2] << 8) | frame[3]) != MAILBOX:
            return reply
        t = self.table
        cmd = t[MAILBOX]
        if cmd == 0x42:
            slot, number = t[MAILBOX + 1], [t[MAILBOX + 2 + i] for i in range(10)]
            if number[0] == 0x3000 and not any(number[1:]):
                self.sim.pop(slot, None)
            else:
                if slot == 0:
                    slot = 1
                    while slot in self.sim:
                        slot += 1
                self.sim[slot] = number
        elif cmd == 0x41:
            number = self.sim.get(t[MAILBOX + 1], [0] * 10)
            for i in range(10):
                t[MAILBOX + 2 + i] = number[i]
            t[MAILBOX] = 0x8100 if t[MAILBOX + 1] in self.sim else 0x8000
            self.write_save()
            return reply
        elif cmd == 0x40:
            self.sim.clear()
        if self.simnumbers is not None:
            t[self.simnumbers + 1] = len(self.sim) & 0xFF
        t[MAILBOX] = 0x8000
        self.write_save()
        return reply


modbus_slave.Slave = MyAlarm2Slave

if __name__ == "__main__":
    modbus_slave.main()
