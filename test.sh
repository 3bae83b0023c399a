#!/usr/bin/env bash
# Installs what is missing, builds the program and runs its tests under Mono and Xvfb, in a /dev
# of their own that starts with no serial ports (the tests add /dev/ttyUSB0 with socat).
set -eu -o pipefail
cd "$(dirname "$0")"
packages="mono-complete xvfb socat locales xdotool gcc"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
locale -a | grep -qx en_US.iso88591 || localedef -i en_US -f ISO-8859-1 en_US.ISO-8859-1
dotnet build -nologo -v q tests
export LC_ALL=en_US.ISO-8859-1
exec unshare --mount bash -o pipefail -c '
    dev=$(mktemp -d)
    mount -t tmpfs tmpfs "$dev"
    for node in null zero full random urandom tty; do
        touch "$dev/$node"
        mount --bind "/dev/$node" "$dev/$node"
    done
    mkdir "$dev/pts" "$dev/shm"
    mount -t devpts -o newinstance,ptmxmode=0666 devpts "$dev/pts"
    ln -s pts/ptmx "$dev/ptmx"
    mount --bind /dev/shm "$dev/shm"
    ln -s /proc/self/fd "$dev/fd"
    mount --move "$dev" /dev
    display=$(mktemp)
    Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$display" 2>/dev/null &
    xvfb=$!
    trap "kill $xvfb; wait $xvfb" EXIT
    while [ ! -s "$display" ]; do sleep 0.1; done
    # Now and then Mono fails to open the new display at its first try; the run is then repeated.
    for try in 1 2; do
        DISPLAY=:$(cat "$display") dotnet test --no-build tests "$@" | tee "$display.log" && exit 0
        grep -q "Could not open display" "$display.log" || exit 1
    done
    exit 1' bash "$@"
