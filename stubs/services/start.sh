# Sourced by tests/run and example/run: builds the stand-ins, makes their keys and certificates,
# puts the practice's signing certificate into a CurrentUser store of this run's own, starts the
# stand-in servers, and stops them when the calling script ends.
export MONO_IOMAP=all
export LORRORIA_STANDINS="$PWD/build/standins"
export XDG_CONFIG_HOME="$LORRORIA_STANDINS/xdg"
rm -rf "$LORRORIA_STANDINS" && mkdir -p "$LORRORIA_STANDINS"
bash stubs/services/make-certs.sh "$LORRORIA_STANDINS/certs" standin
certmgr -add -c -p standin My "$LORRORIA_STANDINS/certs/sender.pfx" > /dev/null
cert-sync --quiet --user "$LORRORIA_STANDINS/certs/ca.pem"
dotnet build stubs/services/StandInServices.vbproj -nologo -v q
mono stubs/services/bin/Debug/net48/StandInServices.exe > "$LORRORIA_STANDINS/services.log" 2>&1 &
services=$!
trap 'kill $services 2>/dev/null' EXIT
until grep -q listening "$LORRORIA_STANDINS/services.log"; do
  kill -0 $services 2>/dev/null || { cat "$LORRORIA_STANDINS/services.log"; exit 1; }
  sleep 0.2
done
