#!/usr/bin/env bash
# Makes Mono trust the MYOB Advanced stand-in's self-signed certificate. The stand-in makes it once (in
# ~/.config/Valtatia/MyobAdvancedStandIn); cert-sync then loads it into Mono's trust stores: the user's,
# and as root the machine's too. cert-sync drops every certificate missing from the bundle it is given,
# so each bundle also holds the system's CA certificates and whatever that store already trusts.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
dll="$here/bin/Debug/net10.0/MyobAdvanced.dll"
[ -f "$dll" ] || dotnet build "$here/MyobAdvanced.csproj" -nologo -v quiet >/dev/null
pem="$(dotnet "$dll" --make-cert)"
bundle="$(mktemp)"
trap 'rm -f "$bundle"' EXIT
sync() { # store folder, cert-sync options
  local store="$1"; shift
  { [ -f /etc/ssl/certs/ca-certificates.crt ] && cat /etc/ssl/certs/ca-certificates.crt
    for f in "$store"/*; do [ -f "$f" ] && { cat "$f"; echo; }; done
    cat "$pem"; } > "$bundle"
  cert-sync --quiet "$@" "$bundle"
}
sync "$HOME/.config/.mono/new-certs/Trust" --user
[ "$(id -u)" -ne 0 ] || sync /usr/share/.mono/new-certs/Trust
echo "Mono trusts $pem"
