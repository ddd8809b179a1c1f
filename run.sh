#!/usr/bin/env bash
# ./run.sh              builds, puts the device stand-in on /dev/ttyUSB0 and starts the program
# ./run.sh --no-device  builds and starts the program alone, for a real serial port
# ./run.sh test         builds and runs the tests
set -eu
cd "$(dirname "$0")"
dotnet build stubs/Anemometer -nologo -v q
dotnet build src -nologo -v q

# Mono 6.8 cannot open a pty as a serial port on kernels since 5.13 (its set_signal takes only
# EINVAL for "not a modem"): a copy of Mono's config maps that call to isatty.
export MONO_CONFIG="$(mktemp)"
sed '/dll="MonoPosixHelper"/i <dllmap dll="MonoPosixHelper" os="!windows"><dllentry dll="libc.so.6" name="set_signal" target="isatty"/></dllmap>' \
  /etc/mono/config > "$MONO_CONFIG"
trap 'rc=$?; kill $(jobs -p) 2>/dev/null || true; rm -f "$MONO_CONFIG"; exit $rc' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi

case "${1:-}" in
  test)
    dotnet test tests -nologo "${@:2}"
    ;;
  --no-device)
    mono src/bin/Debug/net48/PelmeNo.exe
    ;;
  *)
    socat pty,link=/dev/ttyUSB0,raw,echo=0 \
      EXEC:"mono stubs/Anemometer/bin/Debug/net48/Anemometer.exe 1=120\,150\,180\,135 2=0\,45\,90\,180\,270 3=200 4=50 29=10 30=1 31=0 32=500 34=5 37=1 38=3 c1=1" &
    sleep 1
    mono src/bin/Debug/net48/PelmeNo.exe
    ;;
esac
