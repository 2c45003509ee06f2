#!/usr/bin/env bash
# Starts the planner on the stand-in game installation (stubs/GameInstall.Builder), the stand-in for the
# simulator's installation: builds the solution (and the bass stand-in) when not built yet, makes the stand-in
# (again when its builder is newer), points the program's Setup.ini at it and starts the program under Mono, under
# Xvfb when there is no display. The planner lower-cases the terrain path, so the stand-in lives in an all-lower-case
# folder outside the clone: /tmp/wdp-gameinstall-<uid>, or WDP_GAMEINSTALL.
#   bash stubs/start.sh
set -euo pipefail
cd "$(dirname "$0")/.."
install=${WDP_GAMEINSTALL:-/tmp/wdp-gameinstall-$(id -u)}
case "$install" in
  *[A-Z]*) echo "WDP_GAMEINSTALL must be an all-lower-case path (the planner lower-cases the terrain path): $install" >&2; exit 1 ;;
esac
bin=WeaponDeliveryPlanner/src/bin/Debug/net48
builder=stubs/GameInstall.Builder/bin/Debug/net48
[ -f stubs/Bass/libbass.so ] || gcc -shared -fPIC -o stubs/Bass/libbass.so stubs/Bass/bass.c
if [ ! -f "$bin/WeaponDeliveryPlanner.exe" ] || [ ! -f "$bin/libbass.so" ] || [ ! -f "$builder/GameInstall.Builder.exe" ]; then
  dotnet build WeaponDeliveryPlanner.slnx
fi
if [ ! -f "$install/README.txt" ] || [ -n "$(find "$builder" -type f -newer "$install/README.txt")" ]; then
  mono "$builder/GameInstall.Builder.exe" "$install" >/dev/null
fi

# Setup.ini beside the program ([Main] as fclsMain.Setup reads it): the installation, its callsign (the one .ini of
# User/Config) and theater 1 (the stand-in's row of Database\Theater.dat); with TE empty the program opens the
# installation's default campaign file, which the stand-in holds. Other keys stay as they are; a new file starts as
# the program's own first-run file (the lines My/MyApplication.vb writes).
callsign=$(basename "$(ls "$install"/User/Config/*.ini | head -n 1)" .ini)
python3 - "$bin/Setup.ini" "$install" "$callsign" WeaponDeliveryPlanner/src/My/MyApplication.vb <<'PY'
import os, re, sys
setup, install, callsign, app = sys.argv[1:]
values = [('Main', 'Version', 'True'), ('Main', 'FalconDir', install), ('Main', 'Username', callsign),
          ('Main', 'Theater', '1')]
if os.path.exists(setup):
    lines = open(setup, encoding='latin-1').read().splitlines()
else:
    first_run = re.search(r'Dim SetupFile As String = (.*?)\n\s*\n', open(app, encoding='utf-8-sig').read(), re.S).group(1)
    lines = re.findall(r'"([^"]*)"', first_run)
for section, key, value in values:
    current, end, done = None, None, False
    for i, line in enumerate(lines):
        s = line.strip()
        if s.startswith('[') and s.endswith(']'):
            current = s[1:-1].strip().lower()
            if current == section.lower():
                end = i
        elif current == section.lower() and s:
            end = i
            if '=' in s and not s.startswith(';') and s.split('=', 1)[0].strip().lower() == key.lower():
                lines[i] = key + '=' + value
                done = True
                break
    if not done:
        if end is None:
            lines += ['[' + section + ']', key + '=' + value]
        else:
            lines.insert(end + 1, key + '=' + value)
open(setup, 'w', encoding='latin-1', newline='\r\n').write('\n'.join(lines) + '\n')
PY

# The file explorer's stand-in (stubs/Explorer), which the Cards Directory button starts.
export PATH="$PWD/stubs/Explorer:$PATH"
echo "stand-in game installation: $install"
cd "$bin"
xvfb=(xvfb-run -a)
[ -n "${DISPLAY:-}" ] && xvfb=()
MONO_IOMAP=all exec ${xvfb[@]+"${xvfb[@]}"} mono WeaponDeliveryPlanner.exe "$@"
