# Sourced by the start command and the test command: puts the stand-ins of stubs/ in place.
# Builds the System.ServiceProcess and sc.exe stand-ins into stubs/bin, installs the stand-in
# recording service when it is missing, starts PostgreSQL with the given databases and Xvfb when
# there is no display, and sets what Mono needs.
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
dotnet build -nologo -v q "$stubs/ServiceProcess" -o "$stubs/bin" >/dev/null || return 1
dotnet build -nologo -v q "$stubs/sc" -o "$stubs/bin" >/dev/null || return 1
# The program runs "<system folder>\sc.exe"; under Mono the system folder is "" and Process.Start
# looks for a file named "\sc.exe" on PATH.
chmod +x "$stubs/bin/sc.exe"
ln -sf sc.exe "$stubs/bin/\\sc.exe"
export MONO_PATH="$stubs/bin${MONO_PATH:+:$MONO_PATH}"
export PATH="$stubs/bin:$PATH"
export MONO_IOMAP=all
export MONO_EVENTLOG_TYPE="local:${EVENTLOG_DIR:-$stubs/../eventlog}"
mono "$stubs/bin/sc.exe" create "OPCR Service" >/dev/null || true
"$stubs/postgres/setup.sh" "$@" || return 1
# -noreset: a run that starts just after another one ends still finds the server ready.
if [ -z "$DISPLAY" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 & sleep 2; }
fi
