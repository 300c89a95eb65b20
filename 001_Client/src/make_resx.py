#!/usr/bin/env python3
"""Writes the .resx of every client form whose designer reads resources (the originals are not in the
repository): every key the designer reads, pictures as blank placeholders. Run from this folder."""
import base64, glob, re, struct, zlib

def png(w, h):  # white, with a grey frame so the empty picture can be seen
    grey, white = b'\xA0\xA0\xA0\xFF', b'\xFF\xFF\xFF\xFF'  # RGBA: Mono draws no 24-bit PNG here
    edge, inner = b'\x00' + grey * w, b'\x00' + grey + white * (w - 2) + grey
    chunk = lambda t, d: struct.pack('>I', len(d)) + t + d + struct.pack('>I', zlib.crc32(t + d))
    return (b'\x89PNG\r\n\x1a\n' + chunk(b'IHDR', struct.pack('>IIBBBBB', w, h, 8, 6, 0, 0, 0))
            + chunk(b'IDAT', zlib.compress(edge + inner * (h - 2) + edge, 9)) + chunk(b'IEND', b''))

def ico():  # 16x16, 32 bpp, one light pixel colour, opaque
    bmp = struct.pack('<IiiHHIIiiII', 40, 16, 32, 1, 32, 0, 0, 0, 0, 0, 0) + b'\xF0\xF0\xF0\xFF' * 256 + b'\0' * 64
    return struct.pack('<HHH', 0, 1, 1) + struct.pack('<BBBBHHII', 16, 16, 0, 0, 1, 32, len(bmp), 22) + bmp

def s7(s):  # BinaryFormatter length-prefixed string
    b, n, out = s.encode(), len(s.encode()), b''
    while n >= 0x80:
        out += bytes([n & 0x7F | 0x80]); n >>= 7
    return out + bytes([n]) + b

def imagestream():  # a serialized ImageListStreamer holding no images
    lib = 'System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089'
    return (b'\x00' + struct.pack('<iiii', 1, -1, 1, 0) + b'\x0c' + struct.pack('<i', 2) + s7(lib)
            + b'\x05' + struct.pack('<i', 1) + s7('System.Windows.Forms.ImageListStreamer') + struct.pack('<i', 1)
            + s7('Data') + b'\x07\x02' + struct.pack('<i', 2) + b'\x09' + struct.pack('<i', 3)
            + b'\x0f' + struct.pack('<ii', 3, 0) + b'\x02' + b'\x0b')

WF = 'System.Windows.Forms'
# ClaimEntryForm keeps its whole layout in resources: name -> (x, y, w, h, text); parent panels first.
CLAIM = {
    'PanelControl1': (0, 0, 520, 72, ''), 'PanelControl2': (0, 270, 520, 50, ''),
    'Label1': (12, 12, 60, 21, '单位名称'), 'NHBCZJ_DWMC': (76, 12, 160, 21, ''),
    'Label2': (262, 12, 60, 21, '乡镇'), 'NHBCZJ_XIANG': (326, 12, 160, 21, ''),
    'Label3': (12, 42, 60, 21, '村'), 'NHBCZJ_CUN': (76, 42, 160, 21, ''),
    'Label143': (262, 42, 60, 21, '年份'), 'NHBCZJ_NF': (326, 42, 100, 21, ''), 'Label4': (430, 42, 60, 21, ''),
    'Label113': (40, 90, 90, 21, '权属者名称'), 'NHBCZJ_NHXM': (140, 90, 220, 21, ''),
    'Label110': (40, 125, 90, 21, '分户面积'), 'NHBCZJ_fhmj': (140, 125, 150, 21, ''), 'Label5': (296, 125, 40, 21, '亩'),
    'Label109': (40, 160, 90, 21, '预算金额'), 'NHBCZJ_ysje': (140, 160, 150, 21, ''), 'Label6': (296, 160, 40, 21, '元'),
    'Label108': (40, 195, 90, 21, '拨付金额'), 'NHBCZJ_bfje': (140, 195, 150, 21, ''), 'Label7': (296, 195, 40, 21, '元'),
    'Label107': (40, 230, 90, 21, '实发金额'), 'NHBCZJ_sfje': (140, 230, 150, 21, ''), 'Label8': (296, 230, 40, 21, '元'),
    'NHBCZJ_NHID': (12, 14, 60, 21, ''), 'BTNSAVE': (300, 12, 90, 26, '保存'), 'BTNCLOSE': (400, 12, 90, 26, '关闭'),
    '$this': (0, 0, 520, 320, '农户补偿资金修改'),
}

def value(form, key, cast, client=(16, 16)):
    """(type, text or None for a null resource, mimetype) for one key."""
    ctl, prop = key.split('.', 1)
    if cast in ('System.Drawing.Image', 'Object', None) and (prop.endswith('Image') or prop.endswith('EditValue')) and form != 'ClaimEntryForm':
        size = {'EditValue': (64, 56), 'BackgroundImage': client}.get(prop, (16, 16))
        return 'System.Drawing.Bitmap, System.Drawing', base64.b64encode(png(*size)).decode(), 'bytearray'
    if cast == 'System.Drawing.Icon':
        return 'System.Drawing.Icon, System.Drawing', base64.b64encode(ico()).decode(), 'bytearray'
    if cast == 'System.Windows.Forms.ImageListStreamer':
        return 'System.Windows.Forms.ImageListStreamer, ' + WF, base64.b64encode(imagestream()).decode(), 'binary'
    x, y, w, h, text = CLAIM[ctl]
    simple = {
        'Location': ('System.Drawing.Point, System.Drawing', f'{x}, {y}'),
        'Size': ('System.Drawing.Size, System.Drawing', f'{w}, {h}'),
        'ClientSize': ('System.Drawing.Size, System.Drawing', f'{w}, {h}'),
        'AutoScaleBaseSize': ('System.Drawing.Size, System.Drawing', '6, 14'),
        'Text': (None, text), 'Properties.NullText': (None, ''), 'Properties.Mask.EditMask': (None, ''),
        'Anchor': (f'{WF}.AnchorStyles, {WF}', 'Top, Left'), 'Dock': (f'{WF}.DockStyle, {WF}', 'None'),
        'ImeMode': (f'{WF}.ImeMode, {WF}', 'NoControl'),
        'RightToLeft': (f'{WF}.RightToLeft, {WF}', 'No' if ctl == '$this' else 'Inherit'),
        'StartPosition': (f'{WF}.FormStartPosition, {WF}', 'CenterScreen'),
        'ImageAlign': ('System.Drawing.ContentAlignment, System.Drawing', 'MiddleCenter'),
        'TextAlign': ('System.Drawing.ContentAlignment, System.Drawing', 'MiddleLeft'),
        'Font': ('System.Drawing.Font, System.Drawing', 'Tahoma, 9pt'),
        'ImageIndex': ('System.Int32, mscorlib', '-1'),
        'TabIndex': ('System.Int32, mscorlib', str(list(CLAIM).index(ctl))),
        'Visible': ('System.Boolean, mscorlib', str(ctl != 'NHBCZJ_NHID')),
        'Properties.Mask.PlaceHolder': ('System.Char, mscorlib', '_'),
    }
    if prop in simple:
        t, v = simple[prop]
        return t, v, None
    if cast == 'Boolean':  # Enabled, AutoScroll, AutoSize and the mask switches
        return 'System.Boolean, mscorlib', str(prop in ('Enabled', 'Properties.Mask.IgnoreMaskBlank',
                                                         'Properties.Mask.SaveLiteral', 'Properties.Mask.ShowPlaceHolders')), None
    if cast == 'System.Drawing.Size':  # AutoScrollMargin, AutoScrollMinSize, MaximumSize, MinimumSize
        return 'System.Drawing.Size, System.Drawing', '0, 0', None
    if cast and cast.startswith('DevExpress.'):  # the stand-in's enums: their first member
        return 'System.Int32, mscorlib', '0', None
    return None, None, None  # AccessibleName/Description, ToolTip, EditValue, pictures: nothing

MIME = {'bytearray': 'application/x-microsoft.net.object.bytearray.base64', 'binary': 'application/x-microsoft.net.object.binary.base64'}
HEAD = '''<?xml version="1.0" encoding="utf-8"?>
<root>
  <resheader name="resmimetype"><value>text/microsoft-resx</value></resheader>
  <resheader name="version"><value>2.0</value></resheader>
  <resheader name="reader"><value>System.Resources.ResXResourceReader, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
  <resheader name="writer"><value>System.Resources.ResXResourceWriter, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
'''
CALL = re.compile(r'(?:CType\()?resources\.(GetObject|GetString)\("([^"]+)"\)(?:, *([\w.]+)\))?')
for designer in glob.glob('*.[Dd]esigner.vb'):
    src = open(designer, encoding='utf-8').read()
    m = re.search(r'ResourceManager\(GetType\((\w+)\)\)', src)
    if not m or m.group(1) == 'FormMainGYL':  # FormMainGYL is left out of the build
        continue
    form, keys = m.group(1), {}
    c = re.search(r'Me\.ClientSize = New System\.Drawing\.Size\((\d+), (\d+)\)', src)
    client = (int(c.group(1)), int(c.group(2))) if c else (16, 16)
    for how, key, cast in CALL.findall(src):
        keys.setdefault(key, cast or None)
    out = [HEAD]
    for key, cast in keys.items():
        t, v, mime = value(form, key, cast, client)
        name = key.replace('&', '&amp;')
        if v is None:
            out.append(f'  <data name="{name}" type="System.Resources.ResXNullRef, System.Windows.Forms"><value /></data>\n')
        elif t is None:
            out.append(f'  <data name="{name}" xml:space="preserve"><value>{v}</value></data>\n')
        else:
            mt = f' mimetype="{MIME[mime]}"' if mime else ''
            out.append(f'  <data name="{name}" type="{t}"{mt}><value>{v}</value></data>\n')
    out.append('</root>\n')
    open(form + '.resx', 'w', encoding='utf-8').write(''.join(out))
    print(form, len(keys))
