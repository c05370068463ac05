# Sourced by start.sh and test.sh: builds the stand-ins in this folder and sets the environment
# that the program needs under Mono (see README.md).
STUBS=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
mkdir -p "$STUBS/lib"
for lib in kernel32 Shell32; do
    src="$STUBS/$(echo $lib | tr A-Z a-z).c"
    [ "$STUBS/lib/lib$lib.so" -nt "$src" ] || gcc -shared -fPIC -O2 -o "$STUBS/lib/lib$lib.so" "$src"
done
export LD_LIBRARY_PATH="$STUBS/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export PATH="$STUBS/bin:$PATH"
# Mono's Encoding.Default (the .log and CSV files) is ASCII unless the C library has the locale.
locale -a | grep -qi '^ja_JP.utf8$' || localedef -i ja_JP -f UTF-8 ja_JP.UTF-8
export LANG=ja_JP.UTF-8 MONO_IOMAP=all
export MONO_EVENTLOG_TYPE="${MONO_EVENTLOG_TYPE:-local:$STUBS/eventlog}"
if [ -z "$DISPLAY" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
"$STUBS/printer.sh"
