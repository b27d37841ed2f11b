#!/bin/bash
# Builds the programs and the test projects (Debug, net48).
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
for proj in 003_SendEmail/src/SendEmail.vbproj 002_LimitLogins3Client/src/LimitLogins3Client.vbproj 001_LimitLogins3/src/LimitLogins3.vbproj tests/*/*.vbproj; do
  dotnet build -nologo -v q "$proj"
done
