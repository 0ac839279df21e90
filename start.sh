#!/usr/bin/env bash
# Builds TL-Tool and the camera stand-in (stubs/Camera), starts the stand-in in the background,
# then the program under Mono; the stand-in stops when the program ends.
# Arguments go to the stand-in: [port path, default /dev/ttyUSB9] [name=value register presets].
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/TLTooL.vbproj -nologo -v q
dotnet build stubs/Camera/Camera.vbproj -nologo -v q
# Mono's SerialPort.Open always sets DTR and RTS through MonoPosixHelper's set_signal, which fails
# on the stand-in's pseudo-terminal (it has no modem lines). This copy of Mono's own config answers
# set_signal with libc's abs, which returns the descriptor, so the call counts as done.
mkdir -p obj
sed 's#<dllmap dll="MonoPosixHelper"#<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="abs"/></dllmap>\n&#' /etc/mono/config > obj/mono.config
export MONO_CONFIG="$PWD/obj/mono.config"
# The forms are laid out for a 6x12 font and Windows Forms scales them by the current one; Mono's
# default sans-serif here measures 7x14 and pushes controls out of their fixed windows. This font
# file keeps the system's and prefers Nimbus Sans (Helvetica's metrics, 6x12 at 8.25 pt).
cat > obj/fonts.conf <<'XML'
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig>
  <include ignore_missing="no">/etc/fonts/fonts.conf</include>
  <alias binding="strong"><family>sans-serif</family><prefer><family>Nimbus Sans</family></prefer></alias>
</fontconfig>
XML
export FONTCONFIG_FILE="$PWD/obj/fonts.conf"
mono stubs/Camera/bin/Debug/net48/CameraStandIn.exe "$@" &
camera=$!
trap 'kill $camera' EXIT
sleep 1
mono src/bin/Debug/net48/TLTooL.exe
