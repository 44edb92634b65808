#!/usr/bin/env python3
"""Stand-in for the NXDN/analog radio that SYRIREN programs over its serial port.

It is not the radio's firmware: it keeps the radio's memory as a byte image in a file and
answers each command the program sends (../shared/PROTOCOL.md) with at least the bytes its
caller waits for, in the layout its caller parses.

    python3 stubs/radio.py FOLDER [--boot] [--rev 51.17]

It makes a pseudo-terminal, links it as FOLDER/COM3 (Mono opens port "COM3" as a path in the
working folder), keeps its memory in FOLDER/radio_image.bin (made on first start), the copy
saved by *50 in FOLDER/radio_backup.bin and the application bytes a firmware upgrade sends in
FOLDER/radio_firmware.bin; it notes each line it takes in FOLDER/radio_commands.txt. --boot
starts it in its boot loader, --rev sets the firmware revision that *06 reports. SIGTERM or
SIGINT removes the link and ends it.
"""
import os, re, select, signal, struct, sys, time, tty

IMAGE_SIZE = 9216
DUMP_FIRST, DUMP_LAST = 7016, 8475
CHAN_START, CHAN_SIZE = 7516, 80


def chan(c):
    return CHAN_START + CHAN_SIZE * c


def new_image():
    """A UHF radio with eight channels and values inside the ranges the program's loaders accept."""
    m = bytearray(IMAGE_SIZE)

    def put(addr, data):
        m[addr:addr + len(data)] = data

    m[7381] = 0x02                                    # squelch on
    put(7384, struct.pack('<HH', 1, 2))               # red and green LED
    put(7390, b'0000012345')                          # serial number
    put(7402, struct.pack('<H', 60))                  # TX time-out
    put(7404, struct.pack('<II', 450000000, 470000000))
    put(7424, b'450460470')                           # alignment frequencies
    put(7434, struct.pack('<8H', *[128] * 8))         # ABAL and ADEV low/high
    put(7458, b'3GBN9D')                              # model
    put(7472, b'2501')                                # manufactured: year, week
    put(7476, b'STAND-IN')                            # customer ID
    for c in range(8):
        x = chan(c)
        f = b'%09d' % (451000000 + 12500 * c)
        put(x, f + f)
        m[x + 52] = m[x + 54] = m[x + 70] = m[x + 72] = 128
        put(x + 56, bytes([0x12, 0, 100, 100]))      # aux in: step code, 0, analog, NXDN
        m[x + 63] = 100                               # RX gain
        put(x + 66, struct.pack('<HH', 500, 1000))    # low and high power, W x 100
        put(x + 74, struct.pack('<HH', 65536 - 1200, 65536 - 1250))  # carrier detect on, off
        m[x + 78] = ord('N')
    put(8166, struct.pack('<HH', 500, 1000))          # power table levels
    put(8192, bytes([0x80] * 65))                     # power table pots
    put(8260, struct.pack('<II', 450000000, 460000000))
    put(8280, struct.pack('<HH', 500, 1000))          # common low and high power
    put(8324, struct.pack('<I', 1 * 1000000 + 15 * 10000 + 2025))
    put(8328, bytes([11, 0, 100, 100]))               # protocol, RX data gain and offset
    put(8332, struct.pack('<H', 1))                   # unit ID
    for n in range(8):
        put(8334 + 8 * n, struct.pack('<HHBBBB', 1, 65535, 1, 0, 0, 0))
        m[8404 + 8 * n] = 0x72                        # analog, CTT, RX and TX filters
    return m


class Radio:
    def __init__(self, folder, boot, rev):
        self.folder = folder
        self.path = os.path.join(folder, 'radio_image.bin')
        if os.path.exists(self.path):
            with open(self.path, 'rb') as f:
                self.mem = bytearray(f.read().ljust(IMAGE_SIZE, b'\0'))
        else:
            self.mem = new_image()
            self.save()
        self.boot = boot
        self.rev = rev
        self.channel = 0
        self.keyed = False
        self.started = time.time()
        self.tx_seconds = 0.0
        self.keyed_at = 0.0
        self.ptts = 0
        self.power_freq = self.power_level = 0
        self.keys = {}
        self.flash = {}
        self.line = None

    def save(self, name='radio_image.bin', data=None):
        with open(os.path.join(self.folder, name), 'wb') as f:
            f.write(self.mem if data is None else data)

    def write(self, addr, data):
        self.mem[addr:addr + len(data)] = data
        self.save()

    def u16(self, addr, value):
        self.write(addr, struct.pack('<H', value & 0xFFFF))

    # ---- input: "$" is answered at once, "*" (or "S" in the boot loader) starts a line, CR ends it
    def feed(self, data):
        out = b''
        for b in data:
            ch = chr(b)
            if ch == '$':
                out += b'$OK\r\n'
            elif ch == '*' or (self.boot and ch == 'S'):
                self.line = ch
            elif ch in '\n\0':
                pass
            elif ch == '\r':
                if self.line:
                    with open(os.path.join(self.folder, 'radio_commands.txt'), 'a') as f:
                        f.write(self.line + '\n')
                    out += self.handle(self.line)
                self.line = None
            elif self.line is not None:
                self.line += ch
        return out

    def handle(self, line):
        if line.startswith('S'):
            return self.record(line)
        try:
            reply = self.command(line[1:3], line[3:])
        except (ValueError, IndexError, KeyError, struct.error):
            reply = None
        return reply if reply is not None else self.ack(line, 1)

    @staticmethod
    def ack(line, least):
        """The command, then OK, padded with spaces to at least the bytes its caller waits for."""
        text = line + '\r\nOK'
        return (text.ljust(max(least, len(line) + 3) - 2) + '\r\n').encode('latin-1')

    def command(self, op, arg):
        m = self.mem
        if op == '02':
            data = bytes.fromhex(arg[4:])
            self.write(int(arg[:4], 16), data)
            return self.ack('*02' + arg, 300)
        if op == '05':
            a = int(arg[:4], 16)
            block = b'\r\n%02X%02X\r\n' % (m[a + 1], m[a])
            return block + block
        if op == '06':
            if self.boot:
                return b'bootloader ready\r\n'
            return ('NXDN DTX REV %s\r\n' % self.rev).encode()
        if op == '08':
            return b'*08DUMP:' + bytes(m[DUMP_FIRST:DUMP_LAST + 1])
        if op == '09':
            f = re.fullmatch(r'(\d+)([tr])(\d?)', arg)
            if f and f.group(3):
                digits = f.group(1).rjust(9, '0')[:9].encode()
                self.write(chan(int(f.group(3))) + (0 if f.group(2) == 't' else 9), digits)
            return self.ack('*09' + arg, 15)
        if op == '10':
            for c in (0, 1):
                self.write(chan(c) + 63, bytes([int(arg) & 0xFF]))
        elif op in ('11', '12'):
            for c in (0, 1):
                self.u16(chan(c) + (74 if op == '11' else 76), 65536 - int(arg))
            return self.ack('*' + op + arg, 8)
        elif op == '13':
            if not self.keyed:
                self.keyed, self.keyed_at, self.ptts = True, time.time(), self.ptts + 1
            return self.ack('*13', 5)
        elif op == '14' or op == '00':
            if self.keyed:
                self.keyed, self.tx_seconds = False, self.tx_seconds + time.time() - self.keyed_at
            return self.ack('*' + op, 5)
        elif op == '15':
            v = bytes.fromhex(arg)
            for c in range(4):
                self.write(chan(c) + 56, bytes([v[3], v[2], v[1], v[0]]))
        elif op in ('17', '18'):
            if len(arg) == 5:
                self.u16(chan(int(arg[4])) + (68 if op == '17' else 66), int(arg[:4]))
            return self.ack('*' + op + arg, 11)
        elif op == '19':
            self.write(chan(int(arg[4])) + 52, bytes([int(arg[:4]) & 0xFF]))
        elif op == '20':
            offset = {'01': 54, '02': 70, '04': 72}[arg[:2]]
            self.write(chan(int(arg[-1])) + offset, bytes([int(arg[2:-1], 16) & 0xFF]))
        elif op in ('24', '26'):
            self.u16(7434 if op == '24' else 7436, int(arg))
            values = ''.join('%04X ' % m[chan(c) + 52] for c in range(8))
            return ('*%s %s%s\r\n' % (op, arg.rjust(3, '0'), values)).encode()
        elif op in ('27', '29'):
            v = int(arg)
            table, level = v >> 8, v & 0xFF
            low = {1: 7446, 2: 7442, 4: 7438}[table]
            self.u16(low + (2 if op == '29' else 0), level)
            offset = {1: 54, 2: 70, 4: 72}[table]
            values = ''.join('%04X ' % m[chan(c) + offset] for c in range(8))
            return ('*%s %s%s\r\n' % (op, arg.rjust(4, '0'), values)).encode()
        elif op in ('41', '42'):
            self.u16(7384 if op == '41' else 7386, int(arg))
        elif op in ('44', '45'):
            self.u16(8320 if op == '44' else 8316, 65536 - int(arg))
        elif op == '50':
            self.save('radio_backup.bin')
        elif op == '51':
            backup = os.path.join(self.folder, 'radio_backup.bin')
            if os.path.exists(backup):
                with open(backup, 'rb') as f:
                    self.write(0, f.read())
        elif op == '52':
            tag, key = arg.split('k')
            self.write(7124 + 4 * ((int(key) - 1) % 64), struct.pack('<I', int(tag) & 0xFFFFFFFF))
        elif op == '57':
            slot, key = arg[1:].split('=')
            if key[:64] in [k for s, k in self.keys.items() if s != slot]:
                return b'Duplicate key\r\n'
            self.keys[slot] = key[:64]
            return b'OK\r\n'
        elif op == '58':
            word, slot = arg.rsplit('k', 1)
            flags = int.from_bytes(m[7084:7092], 'little')
            if slot == '99':
                flags = 0
            elif word == 'Activate':
                flags |= 1 << (int(slot) - 1)
            else:
                flags &= ~(1 << (int(slot) - 1))
            self.write(7084, flags.to_bytes(8, 'little'))
        elif op == '60':
            self.power_freq = int(arg, 16)
            return self.ack('*60' + arg, 7)
        elif op == '61':
            self.power_level = int(arg, 16)
            return self.ack('*61' + arg, 7)
        elif op == '64':
            self.write(8260 + 4 * self.power_freq, struct.pack('<I', int(arg)))
            return self.ack('*64' + arg, 13)
        elif op == '65':
            self.u16(8166 + 2 * self.power_level, int(arg, 16))
            return self.ack('*65' + arg, 9)
        elif op == '68':
            self.write(8192 + 13 * int(arg[:2], 16) + int(arg[2:4], 16), bytes([int(arg[4:6], 16)]))
            return self.ack('*68' + arg, 10)
        elif op == '72':
            self.write(8324, bytes.fromhex(arg[:8]))
            return self.ack('*72' + arg, 12)
        elif op == '77':
            self.boot, self.flash = True, {}
        elif op == '89':
            on = int(time.time() - self.started)
            tx = int(self.tx_seconds + (time.time() - self.keyed_at if self.keyed else 0))
            values = [on, tx, self.ptts, 35, 20, 0, 0, 0, 0, 0]
            return ('*89: ' + ''.join('%08X,    ' % v for v in values)).encode()
        elif op == '96':
            state = 'T' if self.keyed else 'R'
            return ('*96 %s-%s%s%d\r\n' % (chr(m[chan(self.channel) + 78]), state, state, self.channel + 1)).encode()
        elif op in ('70', '99'):
            if op == '99' and arg.isdigit() and int(arg) < 8:
                self.channel = int(arg)
            return self.ack('*' + op + arg, 12)
        return None

    # ---- boot loader: one S-record per line, "g" for a good S2 record, "G" for the S5 record
    def record(self, line):
        try:
            raw = bytes.fromhex(line[2:])
        except ValueError:
            return b''
        if len(raw) < 3 or raw[0] != len(raw) - 1 or (sum(raw) & 0xFF) != 0xFF:
            return b''
        if line[1] == '2':
            address = int.from_bytes(raw[1:4], 'big')
            self.flash[address] = raw[4:-1]
        elif line[1] == '5':
            if int.from_bytes(raw[1:-1], 'big') != len(self.flash):
                return b''
            first = min(self.flash) if self.flash else 0
            last = max(a + len(d) for a, d in self.flash.items()) if self.flash else 0
            image = bytearray(b'\xff' * (last - first))
            for a, d in self.flash.items():
                image[a - first:a - first + len(d)] = d
            self.save('radio_firmware.bin', image)
            self.boot = False
            return b'G'
        return b'g'


def main():
    args = sys.argv[1:]
    folder = os.path.abspath(args[0] if args and not args[0].startswith('--') else '.')
    rev = args[args.index('--rev') + 1] if '--rev' in args else '51.17'
    radio = Radio(folder, '--boot' in args, rev)
    master, slave = os.openpty()
    tty.setraw(slave)
    link = os.path.join(folder, 'COM3')
    if os.path.lexists(link):
        os.remove(link)
    os.symlink(os.ttyname(slave), link)

    def stop(*_):
        if os.path.lexists(link):
            os.remove(link)
        sys.exit(0)
    signal.signal(signal.SIGTERM, stop)
    signal.signal(signal.SIGINT, stop)
    print('radio stand-in on', link, flush=True)
    while True:
        select.select([master], [], [])
        reply = radio.feed(os.read(master, 4096))
        if reply:
            os.write(master, reply)


if __name__ == '__main__':
    main()
