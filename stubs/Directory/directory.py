# Stands in for the sign-in directory (Active Directory over LDAP v3): answers simple binds and searches, nothing else, from the entries in users.ldif.
import socketserver
import sys

SUCCESS, OPERATIONS_ERROR, INVALID_CREDENTIALS, UNWILLING = 0, 1, 49, 53


def load_entries(path):
    """users.ldif: blocks of 'attribute: value' lines separated by blank lines; each block starts with dn."""
    entries, current = [], None
    for line in open(path, encoding="utf-8").read().splitlines() + [""]:
        if line.startswith("#"):
            continue
        if not line.strip():
            if current:
                entries.append(current)
            current = None
            continue
        name, _, value = line.partition(":")
        if current is None:
            current = {"dn": value.strip(), "attrs": {}}
        else:
            current["attrs"].setdefault(name.strip().lower(), []).append(value.strip())
    return entries


# --- BER -------------------------------------------------------------------------------------

def read_tlv(data, pos):
    tag = data[pos]
    length = data[pos + 1]
    pos += 2
    if length & 0x80:
        n = length & 0x7F
        length = int.from_bytes(data[pos:pos + n], "big")
        pos += n
    return tag, data[pos:pos + length], pos + length


def children(data):
    pos, out = 0, []
    while pos < len(data):
        tag, value, pos = read_tlv(data, pos)
        out.append((tag, value))
    return out


def to_int(value):
    return int.from_bytes(value, "big", signed=True) if value else 0


def tlv(tag, value):
    n = len(value)
    if n < 0x80:
        length = bytes([n])
    else:
        raw = n.to_bytes((n.bit_length() + 7) // 8, "big")
        length = bytes([0x80 | len(raw)]) + raw
    return bytes([tag]) + length + value


def ber_int(tag, n):
    return tlv(tag, n.to_bytes(max(1, (n.bit_length() + 8) // 8), "big", signed=True))


def octets(s):
    return tlv(0x04, s.encode("utf-8"))


def message(msg_id, op):
    return tlv(0x30, ber_int(0x02, msg_id) + op)


def result(app_tag, code, text=""):
    return tlv(app_tag, ber_int(0x0A, code) + octets("") + octets(text))


# --- directory -------------------------------------------------------------------------------

class Directory:
    def __init__(self, entries):
        self.entries = entries

    def find_account(self, name):
        """A bind name is a DN, an account name (sAMAccountName) or a user principal name."""
        key = name.strip().lower()
        for e in self.entries:
            if e["dn"].lower() == key:
                return e
            for attr in ("samaccountname", "userprincipalname"):
                if key in (v.lower() for v in e["attrs"].get(attr, [])):
                    return e
        return None

    def matches(self, entry, flt):
        """The one filter the sign-in check sends: attribute=value (equality match)."""
        tag, value = flt
        if tag == 0xA3:
            (_, attr), (_, wanted) = children(value)
            return wanted.decode().lower() in (v.lower() for v in entry["attrs"].get(attr.decode().lower(), []))
        return False

    def search(self, base, scope, flt, wanted):
        base = base.lower()
        for e in self.entries:
            dn = e["dn"].lower()
            if scope == 0 and dn != base:
                continue
            if base and not (dn == base or dn.endswith("," + base)):
                continue
            if scope == 1 and dn.split(",", 1)[-1] != base:
                continue
            if not self.matches(e, flt):
                continue
            attrs = {k: v for k, v in e["attrs"].items() if k != "userpassword"}
            if wanted and "*" not in wanted:
                attrs = {k: v for k, v in attrs.items() if k in wanted}
            yield e["dn"], attrs


class Handler(socketserver.BaseRequestHandler):
    def handle(self):
        bound = False
        buffer = b""
        while True:
            chunk = self.request.recv(65536)
            if not chunk:
                return
            buffer += chunk
            while len(buffer) >= 2:
                try:
                    _, body, end = read_tlv(buffer, 0)
                except IndexError:
                    break
                if end > len(buffer):
                    break
                buffer = buffer[end:]
                parts = children(body)
                msg_id = to_int(parts[0][1])
                op_tag, op = parts[1]
                if op_tag == 0x42:  # unbind
                    return
                if op_tag == 0x60:
                    bound = self.bind(msg_id, op)
                elif op_tag == 0x63:
                    self.search(msg_id, op, bound)

    def bind(self, msg_id, op):
        (_, version), (_, name), (auth_tag, password) = children(op)[:3]
        name, password = name.decode("utf-8"), password.decode("utf-8")
        if auth_tag != 0x80:
            code, text = UNWILLING, "only simple bind"
        else:
            entry = DIRECTORY.find_account(name)
            ok = entry is not None and password != "" and password in entry["attrs"].get("userpassword", [])
            code, text = (SUCCESS, "") if ok else (INVALID_CREDENTIALS, "invalid credentials")
        self.request.sendall(message(msg_id, result(0x61, code, text)))
        return code == SUCCESS

    def search(self, msg_id, op, bound):
        parts = children(op)
        base = parts[0][1].decode("utf-8")
        scope = to_int(parts[1][1])
        flt = parts[6]
        wanted = [v.decode().lower() for _, v in children(parts[7][1])] if len(parts) > 7 else []
        if not bound:
            self.request.sendall(message(msg_id, result(0x65, OPERATIONS_ERROR, "bind first")))
            return
        for dn, attrs in DIRECTORY.search(base, scope, flt, wanted):
            attr_list = b"".join(tlv(0x30, octets(k) + tlv(0x31, b"".join(octets(v) for v in vs))) for k, vs in attrs.items())
            self.request.sendall(message(msg_id, tlv(0x64, octets(dn) + tlv(0x30, attr_list))))
        self.request.sendall(message(msg_id, result(0x65, SUCCESS)))


class Server(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True


if __name__ == "__main__":
    port, data = int(sys.argv[1]), sys.argv[2]
    DIRECTORY = Directory(load_entries(data))
    with Server(("127.0.0.1", port), Handler) as server:
        print("listening on 127.0.0.1:%d" % port, flush=True)
        server.serve_forever()
