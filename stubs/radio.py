#!/usr/bin/env python3
"""Stand-in for the radio modem: answers the OBVOBEX serial protocol on a pty.

The pty slave is linked as DIR/COM<N>. The radio has a 1 KiB RAM and EEPROM image,
answers the *NN commands and the bootloader (*77, '?', S-records), never echoes and
never sends unsolicited bytes.

usage: radio.py N [--dir DIR] [--image FILE] [--cfg FILE] [--state FILE] [--log FILE]
"""
import argparse, atexit, os, re, signal, sys, time, tty

SIZE = 1024
DUMP = 760
CH = (136, 216)          # channel blocks, 80 bytes each
ACK = b"OK\r\n"


def load_image(path):
    mem = bytearray(SIZE)
    with open(path) as f:
        for line in f:
            line = line.split("#")[0].strip()
            if not line:
                continue
            addr, _, rest = line.partition(":")
            a = int(addr, 0)
            for tok in re.findall(r'"[^"]*"|\S+', rest):
                data = tok[1:-1].encode() if tok[0] == '"' else bytes([int(tok, 16)])
                mem[a:a + len(data)] = data
                a += len(data)
    return mem[:SIZE]


def load_cfg(path):
    with open(path, encoding="utf-8-sig") as f:
        lines = f.read().splitlines()
    if len(lines) < 3 or lines[0].strip() != "rrcp2":
        sys.exit("radio.py: %s is not an rrcp2 .cfg file" % path)
    return bytearray(bytes.fromhex(lines[2].strip()[:2 * SIZE]).ljust(SIZE, b"\0"))


def num(s):
    """Lenient decimal: first number in s, rounded to int (0 if none)."""
    m = re.search(r"\d+(?:\.\d*)?", s)
    return int(round(float(m.group()))) if m else 0


class Radio:
    def __init__(self, mem):
        self.ram, self.ee = bytearray(mem), bytearray(mem)
        self.boot = self.tx = self.temp = False
        self.fi = self.pi = 0            # power-table indexes (*60 / *61)
        self.t0 = time.time()
        self.txtime = self.ptts = 0
        self.tx_since = 0.0

    def put(self, addr, value, n):
        if 0 <= addr and addr + n <= SIZE:
            self.ram[addr:addr + n] = (value & (256 ** n - 1)).to_bytes(n, "little")

    def key(self, on):
        if on and not self.tx:
            self.ptts += 1
            self.tx_since = time.time()
        elif self.tx and not on:
            self.txtime += time.time() - self.tx_since
        self.tx = on

    def line(self, s):
        """Handle one received line; return the reply bytes (b"" = send nothing)."""
        if self.boot:
            return self.boot_line(s)
        try:
            return self.command(s[:3], s[3:])
        except (ValueError, IndexError):
            return ACK

    def command(self, c, a):
        r = self.ram
        if c == "*00":                         # reset: RAM := EEPROM, unkey
            r[:] = self.ee
            self.key(False)
            self.temp = False
            return b""
        if c == "*01":
            self.temp = False
        elif c in ("*02", "*47"):              # write bytes, ascending addresses
            addr = int(a[:4], 16)
            for i in range(4, len(a) - 1, 2):
                if re.fullmatch(r"[0-9A-Fa-f]{2}", a[i:i + 2]) and addr < SIZE:
                    r[addr] = int(a[i:i + 2], 16)
                addr += 1
        elif c == "*04":
            self.ee[:] = r
        elif c == "*05":                       # 2 + HH(A+1) LL(A) + 2 = 8 bytes
            addr = int(a[:4], 16)
            hi = r[addr + 1] if addr + 1 < SIZE else 0
            lo = r[addr] if addr < SIZE else 0
            return b"\r\n%02X%02X\r\n" % (hi, lo)
        elif c == "*06":
            return b"\r\nVER 1.05\r\n"
        elif c == "*07":                       # chars 13-15 must be "IO-"
            return b"Model: IXVIRIO-%c60-%s-NXNS\r\n" % (r[0x4E], bytes(r[0x4F:0x54]))
        elif c == "*08":
            return bytes(r[:DUMP])
        elif c == "*09":                       # <Hz>t|r[<c>]
            m = re.match(r"([^tTrR]*)([tTrR])\s*([01]?)", a)
            if m and m.group(3):
                hz = "%09d" % min(max(num(m.group(1)), 0), 999999999)
                base = CH[int(m.group(3))] + (0 if m.group(2) in "tT" else 9)
                r[base:base + 9] = hz.encode()
            else:
                self.temp = True               # temporary tune
        elif c in ("*10", "*15"):              # RX / TX audio gain
            for b in CH:
                r[b + (60 if c == "*10" else 56)] = min(num(a), 255)
        elif c == "*13":
            self.key(True)
        elif c == "*14":
            self.key(False)
        elif c == "*16":                       # frequency trim of channel 0
            v = -num(a) if a.startswith("-") else num(a)
            self.put(CH[0] + (48 if self.tx else 50), v, 2)
        elif c in ("*17", "*18"):              # high / low power W*100 [channel]
            off = 68 if c == "*17" else 66
            if len(a) > 4 and a[-1] in "01":
                self.put(CH[int(a[-1])] + off, num(a[:-1]), 2)
            else:
                self.put(654 if c == "*17" else 652, num(a), 2)
        elif c in ("*19", "*20"):              # balance / deviation + channel
            if a[-1:] in ("0", "1"):
                r[CH[int(a[-1])] + (52 if c == "*19" else 54)] = min(num(a[:-1]), 255)
        elif c in ("*24", "*26", "*27", "*29"):  # band-edge balance / deviation
            v = num(a)
            self.put({"*24": 54, "*26": 58, "*27": 60, "*29": 64}[c], v, 2)
            off = 52 if c in ("*24", "*26") else 54
            for b in CH:                       # every channel; the program rewrites its custom ones
                r[b + off] = min(v, 255)
                r[b + off + 1] &= 0x7F
            return b"\r\n%02X00 %02X00\r\n" % (r[CH[0] + off], r[CH[1] + off])
        elif c in ("*41", "*42"):              # LED modes
            self.put(4 if c == "*41" else 6, num(a), 2)
        elif c in ("*44", "*45"):              # carrier-detect calibration
            self.put(692 if c == "*44" else 688, num(a), 2)
        elif c == "*60":
            self.fi = int(a[:2], 16)
        elif c == "*64":
            if self.fi < 5:
                self.put(632 + 4 * self.fi, num(a), 4)
        elif c == "*61":
            self.pi = int(a[:2], 16)
        elif c == "*65":                       # level, 4 hex digits
            if self.pi < 13:
                self.put(538 + 2 * self.pi, int(a[:4], 16), 2)
        elif c == "*68":                       # pot: ff pp hh, all hex
            f, p, v = int(a[0:2], 16), int(a[2:4], 16), int(a[4:6], 16)
            if f < 5 and p < 13:
                r[564 + 13 * f + p] = v
        elif c == "*77":                       # enter the bootloader
            self.key(False)
            self.boot = True
            return b""
        elif c == "*89":                       # usage counters at bytes 7 + 13k
            tx = self.txtime + (time.time() - self.tx_since if self.tx else 0)
            vals = [int(time.time() - self.t0), int(tx), self.ptts, 44, 20, 0, 0, 0, 0, 0]
            out = b"\r" + b"".join(b"\nC%d: %08X" % (k, v) for k, v in enumerate(vals))
            return out.ljust(158) + b"\r\n"
        elif c == "*96":                       # 0 S 00 HH: S bit3 = TX, bits0-1 = channel
            return b"0%X00%02X\r\n" % (8 if self.tx else 0, 0)
        return ACK                             # *11 *12 *21 *46 *48 and unknown commands

    def boot_line(self, s):
        if s.startswith("*"):
            return b"bootloader\r\n" if s.startswith("*06") else b""
        s = s.upper()
        try:
            b = bytes.fromhex(s[2:])
        except ValueError:
            return b"e"
        if not re.fullmatch(r"S[0-9]", s[:2]) or not b or b[0] != len(b) - 1 \
                or sum(b) & 0xFF != 0xFF:
            return b"e"
        if s[1] in "789":                      # end record: back to the application
            self.boot = False
            return b"G"
        return b"g"

    def state(self):
        return "RAM %s\nEE %s\nMODE %s\nTX %d\nBAUD %d\n" % (
            self.ram.hex().upper(), self.ee.hex().upper(),
            "boot" if self.boot else "app", self.tx, self.ram[701])


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    p = argparse.ArgumentParser(description="Radio modem stand-in on a pty.")
    p.add_argument("n", type=int, help="port number: the link is DIR/COM<N>")
    p.add_argument("--dir", default=".")
    p.add_argument("--image", default=os.path.join(here, "radio-image.txt"))
    p.add_argument("--cfg", help="load a .cfg saved by the program instead of --image")
    p.add_argument("--state", help="rewrite this file after every line")
    p.add_argument("--log", help="append every received line to this file")
    o = p.parse_args()

    radio = Radio(load_cfg(o.cfg) if o.cfg else load_image(o.image))
    master, slave = os.openpty()
    tty.setraw(slave)                          # no ECHO, ICANON, ICRNL, OPOST
    tty.setraw(master)
    dev = os.ttyname(slave)
    link = os.path.join(o.dir, "COM%d" % o.n)

    def cleanup():
        if os.path.islink(link) and os.readlink(link) == dev:
            os.unlink(link)
    if os.path.lexists(link):
        os.unlink(link)
    os.symlink(dev, link)
    atexit.register(cleanup)
    signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
    signal.signal(signal.SIGINT, lambda *_: sys.exit(0))
    log = open(o.log, "a") if o.log else None

    def save():
        if o.state:
            with open(o.state + ".tmp", "w") as f:
                f.write(radio.state())
            os.replace(o.state + ".tmp", o.state)

    def done(text, reply):
        if reply:
            n = os.write(master, reply)        # one write; finish only if it was partial
            while n < len(reply):
                n += os.write(master, reply[n:])
        if log:
            log.write(text + "\n")
            log.flush()
        save()

    save()
    print("ready", flush=True)
    buf = ""
    while True:
        for ch in os.read(master, 4096).decode("latin-1"):
            if ch in "\r\n":
                s, buf = buf.strip(), ""
                if not s:
                    continue
                if not radio.boot:
                    if "*" not in s:
                        continue               # '$' wake-up or stray text
                    s = s[s.index("*"):]
                done(s, radio.line(s))
            elif radio.boot and ch == "?":
                buf = ""
                done("?", b"?")
            elif radio.boot and ch == "$":
                pass
            elif len(buf) < 4096:
                buf += ch


if __name__ == "__main__":
    main()
