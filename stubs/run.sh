#!/bin/bash
# Starts the servers the program needs and then the program, or builds and runs the tests.
#   bash stubs/run.sh start   the window, with Redis, MariaDB and (when there is no display) Xvfb
#   bash stubs/run.sh test    build, start the same servers, run every test
# Redis listens on 127.0.0.1:10079 with the password the program holds; MariaDB on 127.0.0.1:16036
# with the user, password and database of the LocalConnString setting and the catalogue schema
# loaded. Data lives under $QUASAVIA_DATA (default /var/tmp/quasavia).
set -euo pipefail
cd "$(dirname "$0")/.."
DATA=${QUASAVIA_DATA:-/var/tmp/quasavia}
mkdir -p "$DATA"
export MONO_IOMAP=all

start_display() {
    if [ -z "${DISPLAY:-}" ]; then
        # Xvfb picks the first display number it can listen on and writes it to fd 3 once ready.
        local out
        out=$(mktemp -d)
        Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$out/display" 2>"$out/xvfb.log" &
        for _ in $(seq 100); do [ -s "$out/display" ] && break; sleep 0.1; done
        [ -s "$out/display" ] || { cat "$out/xvfb.log" >&2; exit 1; }
        export DISPLAY=:$(head -n 1 "$out/display")
    fi
}

start_redis() {
    redis-cli -p 10079 -a '<redis-password>' --no-auth-warning ping >/dev/null 2>&1 && return
    redis-server --bind 127.0.0.1 --port 10079 --requirepass '<redis-password>' --save '' --appendonly no \
        --daemonize yes --dir "$DATA" >/dev/null
    for _ in $(seq 50); do redis-cli -p 10079 -a '<redis-password>' --no-auth-warning ping >/dev/null 2>&1 && return; sleep 0.1; done
}

start_mariadb() {
    local db=$DATA/mysql
    if [ ! -S "$db/s.sock" ] || ! mariadb --socket="$db/s.sock" -uroot -e 'select 1' >/dev/null 2>&1; then
        [ -d "$db/mysql" ] || mariadb-install-db --datadir="$db" --user=root --auth-root-authentication-method=normal --skip-test-db >/dev/null
        mariadbd --no-defaults --datadir="$db" --socket="$db/s.sock" --port=16036 --bind-address=127.0.0.1 --user=root >"$DATA/mariadb.log" 2>&1 &
        for _ in $(seq 100); do mariadb --socket="$db/s.sock" -uroot -e 'select 1' >/dev/null 2>&1 && break; sleep 0.2; done
    fi
    mariadb --socket="$db/s.sock" -uroot <<SQL
source 004_QuasaVia/src/Cdr_library.sql
CREATE USER IF NOT EXISTS 'BLWlog'@'127.0.0.1' IDENTIFIED BY '<password>';
CREATE USER IF NOT EXISTS 'BLWlog'@'localhost' IDENTIFIED BY '<password>';
GRANT ALL ON \`lowmachinelog\`.* TO 'BLWlog'@'127.0.0.1', 'BLWlog'@'localhost';
GRANT ALL ON \`Cdr_library\`.* TO 'BLWlog'@'127.0.0.1', 'BLWlog'@'localhost';
SQL
}

# Points the folder settings at this machine in the program's user.config (where Mono keeps user
# settings), leaving their defaults in the program as they are.
point_settings() {
    local exe=$1 url hash
    url="file://$exe"
    hash=$(printf '%s' "$url" | sha1sum | cut -d' ' -f1)
    mkdir -p "$DATA/material" "$DATA/tpl" "$DATA/pictures"
    python3 - "${XDG_DATA_HOME:-$HOME/.local/share}/QuasaVia/QuasaVia.exe_Url_$hash/user.config" \
        M_MaterialPath="$DATA/material/" M_TplPath="$DATA/tpl/" g_PanelSelectionPicPath="$DATA/pictures" <<'PY'
import os, sys, xml.etree.ElementTree as ET
path = sys.argv[1]
if not os.path.exists(path):
    os.makedirs(os.path.dirname(path), exist_ok=True)
    group = "System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"
    section = "System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"
    open(path, "w").write(f'<?xml version="1.0" encoding="utf-8"?><configuration><configSections><sectionGroup name="userSettings" type="{group}">'
        f'<section name="QuasaVia.My.MySettings" type="{section}" allowExeDefinition="MachineToLocalUser" requirePermission="false" />'
        '</sectionGroup></configSections><userSettings><QuasaVia.My.MySettings /></userSettings></configuration>')
tree = ET.parse(path)
settings = tree.find("userSettings/QuasaVia.My.MySettings")
for pair in sys.argv[2:]:
    name, value = pair.split("=", 1)
    node = settings.find(f"setting[@name='{name}']")
    if node is None:
        node = ET.SubElement(settings, "setting", name=name, serializeAs="String")
        ET.SubElement(node, "value")
    node.find("value").text = value
tree.write(path, encoding="utf-8", xml_declaration=True)
PY
}

case "${1:-}" in
    start)
        dotnet build 004_QuasaVia/src/QuasaVia.vbproj -nologo -v:q
        start_display; start_redis; start_mariadb
        exe=$PWD/004_QuasaVia/src/bin/Debug/net48/QuasaVia.exe
        point_settings "$exe"
        exec mono "$exe"
        ;;
    test)
        dotnet build QuasaVia.sln -nologo -v:q
        start_display; start_redis; start_mariadb
        export XDG_DATA_HOME=$DATA/test-settings QUASAVIA_DATA=$DATA
        dotnet test QuasaVia.sln --no-build
        ;;
    *)
        echo "usage: bash stubs/run.sh start|test" >&2
        exit 2
        ;;
esac
