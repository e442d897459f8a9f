#!/usr/bin/env bash
# Makes the keys and certificates of the ReferralNet stand-in and its test run in "$1":
# a CA, the practice's signing certificate (sender.pfx, for the CurrentUser My store), and for
# each directory recipient an encryption certificate (keyEncipherment; its key in NAME-enc.pfx)
# and a signature-only certificate. Nothing here is committed: it runs at setup.
set -euo pipefail
out="$1"; pass="${2:-standin}"
mkdir -p "$out" && cd "$out"
pfx() { openssl pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -passout "pass:$pass" -inkey "$1.key" -in "$1.pem" -out "$1.pfx"; }
# Mono reads an RSA private key only when none of its numbers is shorter than its full length
# ("Incomplete private key - missing CRT"), so a key with a short one is made again.
fullkey() {
  until openssl genrsa -traditional -out "$1.key" 2048 2>/dev/null &&
    openssl asn1parse -in "$1.key" | awk '/INTEGER/ { match($0, / l= *[0-9]+/); l = substr($0, RSTART + 3) + 0; n++; if ((n == 4 && l < 256) || (n > 4 && l < 128)) bad = 1 } END { exit bad }'; do :; done
}
issue() { # name subject keyUsage
  fullkey "$1"
  openssl req -new -key "$1.key" -subj "$2" -out "$1.csr" 2>/dev/null
  printf 'basicConstraints=CA:FALSE\nkeyUsage=critical,%s\n' "$3" > "$1.ext"
  openssl x509 -req -in "$1.csr" -CA ca.pem -CAkey ca.key -CAcreateserial -days 3650 -sha256 -extfile "$1.ext" -out "$1.pem" 2>/dev/null
  openssl x509 -in "$1.pem" -outform DER -out "$1.cer"
}
openssl req -x509 -newkey rsa:2048 -nodes -keyout ca.key -out ca.pem -days 3650 -subj "/CN=ReferralNet Stand-in CA" \
  -addext "basicConstraints=critical,CA:TRUE" -addext "keyUsage=critical,keyCertSign,cRLSign" 2>/dev/null
issue sender "/CN=Practice Sender/O=Stand-in Practice" "digitalSignature,nonRepudiation"
pfx sender
for name in drsmith nguyen; do
  issue "$name-sign" "/CN=$name signing" "digitalSignature"
  issue "$name-enc" "/CN=$name encryption" "keyEncipherment,dataEncipherment"
  pfx "$name-enc"
done
