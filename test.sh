set -e
dotnet build src/App.vbproj
cd src
timeout 60 xvfb-run -a sh -ec '
mono bin/Debug/net48/App.exe & p=$!
xdotool search --sync --onlyvisible --name DirectX2D windowfocus
xdotool key a; sleep 1; kill -0 $p
xdotool key Escape; wait $p'
echo 1 passed, 0 failed
