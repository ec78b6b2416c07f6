# Sourced by ./start and ./test: the environment the program was written for (Turkish Windows) and the stand-ins.
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
export LANG=tr_TR.UTF-8 MONO_IOMAP=all
export PATH="$ROOT/stubs:$PATH"
export FONTCONFIG_FILE="$ROOT/stubs/fonts.conf"
