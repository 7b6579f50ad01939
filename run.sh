#!/usr/bin/env bash
# ./run.sh test         builds the program and its tests and runs the tests under Mono and Xvfb.
# ./run.sh start [/f]   builds the program and starts it on the user's display, or on Xvfb where
#                       there is none.
# Mono, Xvfb and imagemagick come from Debian's packages where they are missing.
set -euo pipefail
cd "$(dirname "$0")"
need=()
[ -f /usr/lib/mono/4.5/System.Windows.Forms.dll ] || need+=(mono-runtime mono-devel libmono-system-windows-forms4.0-cil)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
if [ ${#need[@]} -gt 0 ]; then
    sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
    $sudo apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq --no-install-recommends "${need[@]}" >/dev/null
fi
[ -e /usr/lib/mono/4.5/Microsoft.VisualBasic.dll ] || { echo "Mono's Microsoft.VisualBasic 10.0 is missing from its GAC." >&2; exit 1; }
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
dotnet build src/App.vbproj -c Release -nologo -v q
case "${1:-}" in
test)
    dotnet build tests/Tests.vbproj -c Release -nologo -v q
    runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    xvfb-run -a -s "-screen 0 1280x800x24" mono "$runner" tests/bin/Release/Tests.exe -noshadow -parallel none
    ;;
start)
    shift
    if [ -n "${DISPLAY:-}" ]; then
        exec mono src/bin/Release/App.exe "$@"
    else
        exec xvfb-run -a -s "-screen 0 1280x800x24" mono src/bin/Release/App.exe "$@"
    fi
    ;;
*)
    sed -n '2,5p' "$0"
    exit 2
    ;;
esac
