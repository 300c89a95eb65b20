#!/usr/bin/env bash
# Puts the stand-ins for the Windows programs the client starts where its unchanged calls find them (needs root).
# - Notepad: Shell("\NOTEPAD.EXE ...") (Environment.SystemDirectory is "" on Mono) makes Mono look for a file named
#   \NOTEPAD.EXE in the working directory and then on PATH, and start it with the backslash turned to /:
#   /usr/local/bin/\NOTEPAD.EXE and /usr/local/bin/NOTEPAD.EXE, both links to stubs/Notepad/NOTEPAD.EXE.
# - Excel: OpenExcelFile takes the first key under HKLM\Software\Microsoft\Office with an "Excel" subkey and starts
#   Excel\InstallRoot's Path & "EXCEL.EXE". Mono keeps LocalMachine as folders under /etc/mono/registry, names in
#   lower case, and lists subkeys by their folder names: an "Excel" link beside "excel" matches the code's compare.
#   Path is the stand-in's build folder stubs/Excel/bin/ (built by the solution and the client tests).
set -euo pipefail
stubs=$(cd "$(dirname "$0")" && pwd)
ln -sfn "$stubs/Notepad/NOTEPAD.EXE" /usr/local/bin/NOTEPAD.EXE
ln -sfn NOTEPAD.EXE '/usr/local/bin/\NOTEPAD.EXE'
key=/etc/mono/registry/LocalMachine/software/microsoft/office/11.0
mkdir -p "$key/excel/installroot"
ln -sfn excel "$key/Excel"
printf '<values>\n<value name="Path" type="string">%s/</value>\n</values>\n' "$stubs/Excel/bin" > "$key/excel/installroot/values.xml"
