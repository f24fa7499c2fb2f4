#!/bin/sh
# Run.bat: the user manual launcher that the About dialog's button starts through Shell. It shows
# UserManual.txt in a window and, once that window is closed, creates the folder Kill, which the
# control panel's tmrUsrManualCheck deletes before it brings the world window back.
cd "$(dirname "$0")" || exit 1
xmessage -title "Rust Engine User Manual" -file UserManual.txt
mkdir -p Kill
