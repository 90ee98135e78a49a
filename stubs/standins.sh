# Sourced by start.sh and test.sh: starts the stand-ins in stubs/ that are not running yet and
# sets the environment the program runs in. Expects the stand-ins to be built.
STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
export PATH="$STUBS:$PATH" MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 & }
    for i in $(seq 50); do xdotool getdisplaygeometry >/dev/null 2>&1 && break; sleep 0.2; done
fi
# Google, Yahoo and MSN: the search stand-in, reached through http_proxy.
SEARCH_PORT=${SEARCH_PORT:-8123}
export SEARCH_PAGES="${SEARCH_PAGES:-$STUBS/SearchEngine/pages.txt}"
export http_proxy="http://127.0.0.1:$SEARCH_PORT"
pgrep -f "SearchEngine.exe $SEARCH_PORT" >/dev/null || {
    mono "$STUBS/SearchEngine/bin/Debug/net48/SearchEngine.exe" "$SEARCH_PORT" "$SEARCH_PAGES" >/tmp/searchengine.log 2>&1 &
    sleep 1; }
# The vendor's update server: Debian's mariadb-server with the database of stubs/updateserver.sql.
pgrep -x mariadbd >/dev/null || service mariadb start >/dev/null
mysql < "$STUBS/updateserver.sql"
# The mail server: Python's smtpd DebuggingServer on 127.0.0.1:25, printing each mail to the log.
pgrep -f "smtpd -n -c DebuggingServer" >/dev/null || {
    python3 -u -m smtpd -n -c DebuggingServer 127.0.0.1:25 >>/tmp/smtpd.log 2>&1 &
    sleep 1; }
