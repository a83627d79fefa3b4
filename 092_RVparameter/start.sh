#!/usr/bin/env bash
# Starts the program after the build: lays out its install folder under the folder that drive C:
# maps to (RV_DRIVE_C, by default ~/.rvparameter/C), keeping files already there, then runs it with
# the C: mapping (stubs/DriveC) and the serial line's modem lines (stubs/AxMSCommLib) preloaded, and
# the forms' font (stubs/Fonts/fonts.conf) in place.
set -euo pipefail
bin="$(cd "$(dirname "$0")/src/bin/Debug/net48" && pwd)"
export FONTCONFIG_FILE="$(cd "$(dirname "$0")/../stubs/Fonts" && pwd)/fonts.conf"
export RV_DRIVE_C="${RV_DRIVE_C:-$HOME/.rvparameter/C}"
mkdir -p "$RV_DRIVE_C/Program Files/MELBENOR"
cp -rn "$bin/RVConfigurator" "$RV_DRIVE_C/Program Files/MELBENOR/"
LD_PRELOAD="$bin/libdrivec.so:$bin/libmodemlines.so" exec mono "$bin/RVparameter.exe" "$@"
