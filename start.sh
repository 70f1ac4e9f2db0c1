#!/bin/sh
# Builds the installer and starts it under Mono, on an Xvfb display where there is none.
# First it lays out what a Windows machine with the flight simulator always has: the FSX folder
# under ApplicationData, the Desktop folder and the HKCU Run key in Mono's registry. The Notepad
# stand-in goes on PATH, and the font stand-in is passed to Mono's fontconfig.
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
mkdir -p "${XDG_CONFIG_HOME:-$HOME/.config}/Microsoft/FSX" "$HOME/Desktop" \
  "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
export MONO_IOMAP=all PATH="$PWD/stubs/notepad:$PATH" FONTCONFIG_FILE="$PWD/stubs/fonts/fonts.conf"
if [ -n "$DISPLAY" ]; then
  exec mono src/bin/Debug/net48/TML_Installer.exe
fi
exec xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/TML_Installer.exe
