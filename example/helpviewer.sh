#!/bin/sh
# Help viewer for Mono's Help.ShowHelp. Name this script in MONO_HELP_VIEWER;
# Mono runs it with the help file's path as its argument. The library builds
# that path with backslashes, so they are turned into slashes before the file
# is opened with xchm.
exec xchm "$(printf '%s' "$1" | tr '\\' '/')"
