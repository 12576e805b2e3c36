#!/bin/sh
# Stand-in for the program's web site, for runs and tests on this machine (not shipped with the
# program). It serves the folder update-site/ beside this script at http://127.0.0.1:PORT/ with
# Python's http.server:
#   version.txt  its first line is the newest version; Help > Check for updates reads it
#   Downl.html   the download page that the "new version" window links to
# Usage: stubs/serve-update-site.sh [PORT [FOLDER]]   (PORT defaults to 8765; FOLDER, served instead
# of update-site/, holds another version.txt)
# Point the program at it: FINDFILE_WEBSITE=http://127.0.0.1:PORT/ mono FindFile.exe
cd "${2:-$(dirname "$0")/update-site}" || exit 1
exec python3 -m http.server "${1:-8765}" --bind 127.0.0.1
