#!/bin/bash
# Stand-in install of the scripting component (see README.md): registers stubs/ScriptingToolkit
# as InstallRoot, with the install date that starts the 30-day evaluation, in Mono's registry,
# and makes wine's VBScript ready: its prefix made ahead of time and its server kept running.
# Running it again keeps the first install date. First it installs the Debian packages that the
# programs, their build and their tests need, and maps Windows Forms' default font family.
set -e
apt-get update -qq
DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-runtime libmono-system-windows-forms4.0-cil \
    libmono-system-web4.0-cil libmono-system-configuration4.0-cil mono-fastcgi-server4 mono-mcs nginx-light \
    wine xvfb xauth fonts-liberation
# Windows Forms under Mono asks for "Microsoft Sans Serif"; without this alias it gets DejaVu Sans,
# too tall for the 21-pixel buttons, which then show no text.
cat > /etc/fonts/conf.d/30-microsoft-sans-serif.conf <<'XML'
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig>
  <alias binding="same">
    <family>Microsoft Sans Serif</family>
    <prefer><family>Liberation Sans</family></prefer>
  </alias>
</fontconfig>
XML
root="$(cd "$(dirname "$0")/ScriptingToolkit" && pwd)"
key="/etc/mono/registry/LocalMachine/software/bradenor/scripting toolkit"
installed="$(sed -n 's|.*name="InstallDate".*>\(.*\)</value>|\1|p' "$key/values.xml" 2>/dev/null | head -n 1)"
mkdir -p "$key"
cat > "$key/values.xml" <<XML
<values>
<value name="InstallRoot" type="string">$root</value>
<value name="InstallDate" type="string">${installed:-$(date +%F)}</value>
</values>
XML
export WINEDEBUG=-all WINEDLLOVERRIDES="mscoree,mshtml="
# A server that is already running makes this one give up (exit 2).
wineserver -p || true
wineboot -i
