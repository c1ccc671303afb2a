# make test: builds the configurator, the ECOM stand-in (stubs/) and the tests, then runs the tests
# under Xvfb and Mono, with a new home folder for the settings that they save.
EXE_DIR = src/bin/Debug/net48
TEST_DIR = tests/bin/Debug/net48
XUNIT = $(shell dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe

test: build
	cd $(TEST_DIR) && HOME=$$(mktemp -d) MONO_IOMAP=all xvfb-run -a mono $(XUNIT) CANbridgeconfigurator.Tests.dll -parallel none -noshadow

build:
	dotnet build tests
	gcc -shared -fPIC -O2 -o $(EXE_DIR)/libecommlib.so stubs/ecommlib.c
	cp $(EXE_DIR)/libecommlib.so $(TEST_DIR)/

.PHONY: test build
