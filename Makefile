# Builds the program (src/), the stand-ins for the printer's driver DLLs (stubs/, native
# libraries under the DLLs' file names in the program's output folder) and the tests.
OUT := src/bin/Debug
TESTOUT := tests/bin/Debug
XUNIT := $(HOME)/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
CFLAGS := -shared -fPIC -O2 -Wall
DLLS := PDR45CX2.dll PDR46CX2.dll ColorGuidance.dll PCP20CE.dll

.PHONY: build test run

build:
	dotnet build src/StatusMonitor.vbproj -nologo -v q
	gcc $(CFLAGS) -o $(OUT)/PDR45CX2.dll stubs/printer.c stubs/pdr45cx2.c
	gcc $(CFLAGS) -o $(OUT)/PDR46CX2.dll stubs/printer.c stubs/pdr46cx2.c
	gcc $(CFLAGS) -o $(OUT)/ColorGuidance.dll stubs/ColorGuidance.c
	gcc $(CFLAGS) -o $(OUT)/PCP20CE.dll stubs/PCP20CE.c -lcrypto

test: build
	dotnet build tests/StatusMonitor.Tests.vbproj -nologo -v q
	cp $(addprefix $(OUT)/,$(DLLS)) $(TESTOUT)/
	cd $(TESTOUT) && MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" mono $(XUNIT) StatusMonitor.Tests.dll -parallel none -noshadow

# The runtime is copied beside the exe as StatusMonitor: Mono names other processes after their
# binary, so Main.vb's already-running check finds another copy only under that name.
$(OUT)/StatusMonitor:
	cp $(realpath $(shell command -v mono)) $@

run: build $(OUT)/StatusMonitor
	cd $(OUT) && MONO_IOMAP=all ./StatusMonitor StatusMonitor.exe $(ARGS)
