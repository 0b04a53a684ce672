#!/usr/bin/env bash
# Starts 002_CALTEDEX with the stand-ins of stubs/: a socat pty pair, the controller stand-in on one
# end with stubs/registers.txt, the program on the other through the pty shim.
# CALTEDEX_PORT=USB runs the link through the USB HID stand-in; CALTEDEX_LANG=0 starts in Chinese.
set -e
cd "$(dirname "$0")"
gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl
dotnet build stubs/Controller -nologo -v q
dotnet build 002_CALTEDEX/src -nologo -v q
bin=002_CALTEDEX/src/bin/Debug/net48
link=${TMPDIR:-/tmp}/caltedex-$$
socat pty,raw,echo=0,link=$link.dev pty,raw,echo=0,link=$link.app &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
sleep 1
mono stubs/Controller/bin/Debug/net48/Controller.exe $link.dev stubs/registers.txt &
port=${CALTEDEX_PORT:-$link.app}
[ "$port" = USB ] && export CALTEDEX_USB_LINK=$link.app
printf '模块=CALTEDEX\r\n语言=%s\r\n端口=%s\r\n波特率=9600\r\n' "${CALTEDEX_LANG:-1}" "$port" > $bin/Init.ini
run="mono $bin/App.exe"
[ -n "$DISPLAY" ] || run="xvfb-run -a -s \"-screen 0 1280x900x24\" $run"
# Names are coded through the ANSI code page of a Chinese system (zh-CN).
eval LANG=zh_CN.UTF-8 MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/ptyshim.so $run
