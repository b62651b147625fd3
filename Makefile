# Builds the stand-ins in stubs/ and the program; runs the tests, or starts the program.
EXE = src/bin/Debug/net48/Dvda.exe
TESTS = tests/bin/Debug/net48/Dvda.Tests.dll
XUNIT = $(shell dotnet nuget locals global-packages --list | sed 's/^[^/]*//')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
STUBS = stubs/lib/libwinmm.so stubs/lib/libuser32.so
STANDINS = LD_PRELOAD=$(CURDIR)/stubs/lib/libwinmm.so LD_LIBRARY_PATH=$(CURDIR)/stubs/lib
DRIVES = D E

.PHONY: test run
test: $(STUBS)
	dotnet build tests/Dvda.Tests.vbproj
	rm -rf tests/run && mkdir -p tests/run
	XDG_DATA_HOME=$(CURDIR)/tests/run $(STANDINS) xvfb-run -a -s '-screen 0 1024x768x24' mono $(XUNIT) $(TESTS) -parallel none

run: $(STUBS)
	dotnet build src/Dvda.vbproj
	rm -rf drives && mkdir -p drives $(addprefix drives/,$(DRIVES))
	DVDA_DRIVES=$(CURDIR)/drives $(STANDINS) mono $(EXE)

stubs/lib/libwinmm.so: stubs/winmm.c
	mkdir -p stubs/lib
	gcc -Wall -shared -fPIC -o $@ $< -ldl

stubs/lib/libuser32.so: stubs/user32.c
	mkdir -p stubs/lib
	gcc -Wall -shared -fPIC -o $@ $< -lX11 -lpthread
