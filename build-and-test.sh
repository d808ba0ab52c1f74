#!/usr/bin/env bash
# Builds the program, the DotNetBar stand-in and the tests, then runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/RedDeadRedemptionSaveEditor.Tests.vbproj -nologo -v:q -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# A new HOME per run: Mono's file dialog opens in the folder it remembered in ~/.mono/mwf_config and stalls when that folder is gone.
HOME="$(mktemp -d)" xvfb-run -a mono "$runner" tests/bin/Debug/net48/RedDeadRedemptionSaveEditor.Tests.dll -noshadow -parallel none
