# Shared by test.sh and start.sh: what the program needs on this machine.
export MONO_IOMAP=all
export DISPLAY="${DISPLAY:-:99}"
XUNIT_CONSOLE="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
PIDS=()

need_packages() {
    if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || [ ! -f /usr/lib/mono/4.5/Mono.Data.Sqlite.dll ]; then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb
    fi
}

start_xvfb() {
    if ! xdpyinfo -display "$DISPLAY" >/dev/null 2>&1 && [ ! -e "/tmp/.X11-unix/X${DISPLAY#:}" ]; then
        Xvfb "$DISPLAY" -screen 0 1280x1024x24 >/dev/null 2>&1 &
        PIDS+=($!)
        sleep 1
    fi
}

# start_licence PORT: the licence web service stand-in, unless something listens there already.
start_licence() {
    if ! (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; then
        mono stubs/LicenceServer/bin/Debug/net48/LicenceServer.exe --port "$1" >/dev/null 2>&1 &
        PIDS+=($!)
        for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && break; sleep 0.1; done
    fi
}

stop_all() {
    for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done
}
