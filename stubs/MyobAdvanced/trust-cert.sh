#!/usr/bin/env bash
# Makes Mono trust the MYOB Advanced stand-in's self-signed certificate. The stand-in makes it once (in
# ~/.config/Valtatia/MyobAdvancedStandIn); cert-sync then loads it into Mono's trust store (the machine's as root, else the
# user's). cert-sync drops every certificate missing from the bundle it is given, so the bundle also holds
# the system's CA certificates and whatever Mono's store already trusts.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
dll="$here/bin/Debug/net10.0/MyobAdvanced.dll"
[ -f "$dll" ] || dotnet build "$here/MyobAdvanced.csproj" -nologo -v quiet >/dev/null
pem="$(dotnet "$dll" --make-cert)"
if [ "$(id -u)" -eq 0 ]; then store=/usr/share/.mono/new-certs/Trust; user=(); else store="$HOME/.config/.mono/new-certs/Trust"; user=(--user); fi
bundle="$(mktemp)"
trap 'rm -f "$bundle"' EXIT
{ [ -f /etc/ssl/certs/ca-certificates.crt ] && cat /etc/ssl/certs/ca-certificates.crt
  for f in "$store"/*; do
    [ -f "$f" ] || continue
    # An older stand-in certificate has the same subject, so the same file name: drop it, or it stays.
    if openssl x509 -in "$f" -noout -subject 2>/dev/null | grep -q "MYOB Advanced stand-in"; then rm -f "$f"; continue; fi
    cat "$f"; echo
  done
  cat "$pem"; } > "$bundle"
cert-sync --quiet "${user[@]}" "$bundle"
echo "Mono trusts $pem"
