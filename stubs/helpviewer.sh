#!/bin/sh
# Stand-in for the Windows help viewer. MONO_HELP_VIEWER names this script in the start
# command; Help.ShowHelp hands it the help file, which it shows as plain text (xmessage,
# else standard output).
f=$(printf '%s' "$1" | sed 's|^file://||')
if command -v xmessage >/dev/null 2>&1 && [ -n "$DISPLAY" ]; then
  LANG=C.UTF-8 exec xmessage -title "$f" -xrm '*international: true' \
    -xrm '*fontSet: -*-*-medium-r-normal--14-*-*-*-*-*-*-*,*' -file "$f"
fi
cat "$f"
