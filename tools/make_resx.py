#!/usr/bin/env python3
"""Writes the .resx files that the forms' designers and My.Resources read: for every Designer file that makes a
ComponentResourceManager, X.Designer.resx next to it with each key it reads; for My/Resources/Resources.Designer.vb,
Resources.resx with each resource it names. Images get a blank 1x1 placeholder, icons a blank 16x16 icon, strings
the plain value below (or an empty string; a value already set in the file by hand is kept, such as the default
template that the administrator's designer serialized), an image list stream as many blank images as the designer names.
Usage: python3 tools/make_resx.py   (from the root; rewrites the files)"""
import base64, fnmatch, os, re, struct, sys
PNG = "iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAYAAAAfFcSJAAAABGdBTUEAALGPC/xhBQAAAAFzUkdCAK7OHOkAAAAgY0hSTQAAeiYAAICEAAD6AAAAgOgAAHUwAADqYAAAOpgAABdwnLpRPAAAAAtJREFUCJljYAACAAAFAAFiVTKIAAAAAElFTkSuQmCC"
ICO = "AAABAAEAEBAAAAAAIABoBAAAFgAAACgAAAAQAAAAIAAAAAEAIAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAAA=="
# An empty Microsoft.VisualBasic.Collection, binary-serialized.
COLLECTION = "AAEAAAD/////AQAAAAAAAAAMAgAAAFlNaWNyb3NvZnQuVmlzdWFsQmFzaWMsIFZlcnNpb249MTAuMC4wLjAsIEN1bHR1cmU9bmV1dHJhbCwgUHVibGljS2V5VG9rZW49YjAzZjVmN2YxMWQ1MGEzYQUBAAAAIE1pY3Jvc29mdC5WaXN1YWxCYXNpYy5Db2xsZWN0aW9uAgAAAARLZXlzBlZhbHVlcwYFAgAAAAkDAAAACQQAAAARAwAAAAAAAAAQBAAAAAAAAAAL"
STRINGS = {
    "Script_Recipients": "Gatekeeper\r\nDecision maker\r\nInfluencer\r\nUser\r\nVoicemail",
    "AboutWord": "<html><body><h3>Word Manager</h3><p>Version X</p></body></html>",
}
import struct, base64
def _ilstream(n, cx, cy):
    cols = 4; rows = max(1, (n + cols - 1) // cols); w = cx * cols; h = cy * rows
    stride = ((w * 3 + 3) // 4) * 4; pix = stride * h
    d = struct.pack("<HHHHHHHIH4h", 0x4C49, 0x101, n, n, 4, cx, cy, 0xFFFFFFFF, 0, -1, -1, -1, -1)
    d += struct.pack("<HiiI", 0x4D42, 54, 0, 54)
    d += struct.pack("<iiiHHiiiiii", 40, w, h, 1, 24, 0, pix, 2835, 2835, 0, 0) + b"\xff" * pix
    out = bytearray(b"MSFt"); i = 0
    while i < len(d):
        r = 1
        while i + r < len(d) and r < 255 and d[i + r] == d[i]: r += 1
        out += bytes((r, d[i])); i += r
    return bytes(out)
def _str(s):
    b = s.encode(); n = len(b); pre = bytearray()
    while True:
        c = n & 0x7F; n >>= 7
        pre.append(c | (0x80 if n else 0))
        if not n: break
    return bytes(pre) + b
def image_list_stream(n, cx=16, cy=16):
    """An ImageListStreamer of n blank images, binary-serialized as the designers' resources hold it."""
    data = _ilstream(n, cx, cy)
    s = struct.pack("<biiii", 0, 1, -1, 1, 0)
    s += b"\x0c" + struct.pack("<i", 2) + _str("System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
    s += b"\x05" + struct.pack("<i", 1) + _str("System.Windows.Forms.ImageListStreamer") + struct.pack("<i", 1) + _str("Data")
    s += bytes([7, 2]) + struct.pack("<i", 2)
    s += b"\x09" + struct.pack("<i", 3) + b"\x0f" + struct.pack("<ii", 3, len(data)) + bytes([2]) + data + b"\x0b"
    return base64.b64encode(s).decode()
HEAD = '''<?xml version="1.0" encoding="utf-8"?>
<root>
  <resheader name="resmimetype"><value>text/microsoft-resx</value></resheader>
  <resheader name="version"><value>2.0</value></resheader>
  <resheader name="reader"><value>System.Resources.ResXResourceReader, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
  <resheader name="writer"><value>System.Resources.ResXResourceWriter, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
'''
def esc(s): return s.replace("&", "&amp;").replace("<", "&lt;").replace(">", "&gt;").replace("\r", "&#13;")
def entry(key, kind):
    if isinstance(kind, tuple):
        return f'  <data name="{key}" mimetype="application/x-microsoft.net.object.binary.base64"><value>{image_list_stream(*kind)}</value></data>\n'
    if kind == "image":
        return f'  <data name="{key}" type="System.Drawing.Bitmap, System.Drawing" mimetype="application/x-microsoft.net.object.bytearray.base64"><value>{PNG}</value></data>\n'
    if kind == "icon":
        return f'  <data name="{key}" type="System.Drawing.Icon, System.Drawing" mimetype="application/x-microsoft.net.object.bytearray.base64"><value>{ICO}</value></data>\n'
    if kind == "collection":
        return f'  <data name="{key}" mimetype="application/x-microsoft.net.object.binary.base64"><value>{COLLECTION}</value></data>\n'
    return f'  <data name="{key}" xml:space="preserve"><value>{esc(STRINGS.get(key, ""))}</value></data>\n'
def kind_of(typename):
    t = typename.split(".")[-1]
    if t in ("Image", "Bitmap"): return "image"
    if t == "Icon": return "icon"
    if t == "Collection": return "collection"
    if t == "ImageListStreamer": return None
    return "string"
def kept_strings(path):
    """String values that were set in an existing file by hand (for example a designer's serialized property)."""
    if not os.path.exists(path): return {}
    import xml.etree.ElementTree as ET
    return {d.get("name"): d.findtext("value") for d in ET.parse(path).getroot().findall("data")
            if d.get("type") is None and d.get("mimetype") is None and d.findtext("value")}
def write(path, keys):
    kept = kept_strings(path)
    body = "".join(entry(k, v) if not (v == "string" and k in kept) else
                   f'  <data name="{k}" xml:space="preserve"><value>{esc(kept[k])}</value></data>\n'
                   for k, v in sorted(keys.items()) if v)
    new = HEAD + body + "</root>\n"
    if not os.path.exists(path) or open(path, newline="").read() != new:
        open(path, "w", newline="").write(new)
        print("wrote", path)
def kept_out_for_good(path):
    """The older copies that App.vbproj keeps out of the build for good get no resources."""
    proj = "App/App.vbproj"; rel = os.path.relpath(path, "App")
    block = open(proj).read().split("Kept out for good")[1].split("</ItemGroup>")[0]
    return any(fnmatch.fnmatch(rel, g) for g in re.findall(r'Compile Remove="([^"]+)"', block))
for top in ("MinoNix", "App", "SalesOfficeAdministrator"):
    for root, dirs, files in os.walk(top):
        dirs[:] = [d for d in dirs if d not in ("bin", "obj")]
        for n in files:
            if not n.endswith(".vb"): continue
            p = os.path.join(root, n); s = open(p, encoding="utf-8", errors="replace").read()
            keys = {}
            if "ComponentResourceManager(GetType(" in s and not kept_out_for_good(p):
                for m in re.finditer(r'CType\(resources\.GetObject\("([^"]+)"\),\s*([\w.]+)\)', s): keys[m.group(1)] = kind_of(m.group(2))
                for m in re.finditer(r'resources\.GetObject\("([^"]+)"\)', s): keys.setdefault(m.group(1), "image")
                for m in re.finditer(r'resources\.GetString\("([^"]+)"\)', s): keys[m.group(1)] = "string"
                for k in [k for k, v in keys.items() if v is None and k.endswith(".ImageStream")]:
                    name = re.escape(k[:-len(".ImageStream")])
                    n = max([int(i) + 1 for i in re.findall(r"Me\." + name + r"\.Images\.SetKeyName\((\d+),", s)] or [0])
                    size = re.search(r"Me\." + name + r"\.ImageSize = New System\.Drawing\.Size\((\d+), (\d+)\)", s)
                    if n: keys[k] = (n,) + ((int(size.group(1)), int(size.group(2))) if size else (16, 16))
                write(p[:-3] + ".resx", keys)
            elif n == "Resources.Designer.vb" and root.endswith("My/Resources"):
                for m in re.finditer(r'Property (\w+)\(\) As ([\w.]+)\s+Get\s+Dim obj As Object = ResourceManager\.GetObject\("([^"]+)"', s): keys[m.group(3)] = kind_of(m.group(2))
                for m in re.finditer(r'ResourceManager\.GetString\("([^"]+)"', s): keys[m.group(1)] = "string"
                write(os.path.join(root, "Resources.resx"), keys)
