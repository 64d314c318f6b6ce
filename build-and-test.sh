#!/usr/bin/env bash
# Builds every part (the program, the viewer's interop assemblies, the stand-ins) and runs the
# tests under Xvfb, in the Portuguese culture the program is used in.
set -eo pipefail
cd "$(dirname "$0")"
dotnet build processos.slnx
LANG=pt_PT.UTF-8 MONO_IOMAP=all xvfb-run -a mono \
  "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/processos.Tests.dll "$@"
