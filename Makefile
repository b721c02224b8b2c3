# Builds the program, the stand-ins under stubs/ and the tests; runs the tests or the program under Mono.
APP := src/bin/Debug/net48
TESTS := tests/bin/Debug/net48
STUBS := stubs/build
NUGET := $(shell dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
LIBS := $(patsubst stubs/%.c,$(STUBS)/lib%.so,$(wildcard stubs/*.c))
# Mono loads the stand-ins for the Windows DLLs from here.
export LD_LIBRARY_PATH := $(CURDIR)/$(STUBS)$(if $(LD_LIBRARY_PATH),:$(LD_LIBRARY_PATH))
# Mono's registry folder, with the key the about window reads (stubs/registry.sh).
export MONO_REGISTRY_PATH := $(CURDIR)/$(STUBS)/registry

.PHONY: build test run

$(STUBS)/lib%.so: stubs/%.c
	mkdir -p $(STUBS)
	gcc -shared -fPIC -O2 -Wall -o $@ $<

build: $(LIBS)
	dotnet build src/EasyModeXP.vbproj -nologo -v q

test: $(LIBS)
	dotnet build tests/EasyModeXP.Tests.vbproj -nologo -v q
	cp $(NUGET)xunit.runner.console/2.9.3/tools/net48/xunit.* $(TESTS)/
	sh stubs/registry.sh
	cd $(TESTS) && { xvfb-run -a mono xunit.console.exe EasyModeXP.Tests.dll -parallel none; echo $$? > xunit.rc; } | tee xunit.log
	@sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' $(TESTS)/xunit.log | \
		awk '{ print $$1 - $$2 - $$3 - $$4 " passed, " $$2 + $$3 " failed, " $$4 " skipped" }'
	@exit $$(cat $(TESTS)/xunit.rc)

run: build
	sh stubs/registry.sh
	cd $(APP) && if [ -n "$$DISPLAY" ]; then mono EasyModeXP.exe; else xvfb-run -a mono EasyModeXP.exe; fi
