#!/usr/bin/env bash
# Starts every stand-in, runs the given command with their settings, then stops them:
#   the module on /dev/ttyUSB0 (module.sh; LD_PRELOAD shim, MONO_IOMAP=all),
#   the printer (printer.sh, cups with a PDF queue),
#   the vendor's page (site/, served by Python's http.server as HTTP_PROXY on 127.0.0.1:8380;
#   upper case, which Mono honours and NuGet does not: NuGet sends its own requests through
#   http_proxy and would then fail to restore),
#   explorer.exe (explorer/, on PATH; it records the URLs it gets in $EXPLORER_LOG),
#   the help viewer for Help > Contents (Debian's xchm, as MONO_HELP_VIEWER).
#   run.sh CMD...
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
"$here/printer.sh"
python3 -m http.server --bind 127.0.0.1 8380 --directory "$here/site" > /dev/null 2>&1 &
web=$!
trap 'kill $web' EXIT
export HTTP_PROXY=http://127.0.0.1:8380 MONO_HELP_VIEWER=xchm PATH=$here/explorer:$PATH EXPLORER_LOG=${EXPLORER_LOG:-$here/.run/explorer.log}
"$here/module.sh" run "$@"
