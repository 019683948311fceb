# Shared by test.sh and start.sh: what the program needs on this machine.
export MONO_IOMAP=all
XUNIT_CONSOLE="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
PIDS=()

need_packages() {
    if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || [ ! -f /usr/lib/mono/4.5/Mono.Data.Sqlite.dll ]; then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb
    fi
}

# A fresh Xvfb on a display number it finds free itself (a stale socket or lock of an ended
# server in /tmp does not stop it), and DISPLAY pointed at it.
start_xvfb() {
    local f
    f=$(mktemp)
    Xvfb -displayfd 1 -noreset -screen 0 1280x1024x24 >"$f" 2>/dev/null &
    PIDS+=($!)
    for _ in $(seq 50); do [ -s "$f" ] && break; sleep 0.2; done
    export DISPLAY=":$(head -1 "$f")"
    rm -f "$f"
}

# start_stub PORT PROGRAM ARGS...: a stand-in under Mono, unless something listens on PORT already.
start_stub() {
    local port=$1; shift
    if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
        mono "$@" >/dev/null 2>&1 &
        PIDS+=($!)
        for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
    fi
}

# The licence web service stand-in on 127.0.0.1:$1.
start_licence() {
    start_stub "$1" stubs/LicenceServer/bin/Debug/net48/LicenceServer.exe --port "$1"
}

# The SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:$1 with data folder $2 and login $3/$4.
start_sqlserver() {
    start_stub "$1" stubs/SqlServer/bin/Debug/net48/SqlServer.exe --port "$1" --data "$2" --user "$3" --password "$4"
}

stop_all() {
    for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done
    # Until they have ended: an Xvfb still ending removes the socket of the next run's display.
    for p in "${PIDS[@]}"; do wait "$p" 2>/dev/null || true; done
}
