# `make` builds the stand-ins in stubs/ and every part; `make test` also runs the tests under Xvfb.
STUBS = stubs/libEWFNET.so stubs/libxpepm.so

all: $(STUBS)
	dotnet build tests/Tests.vbproj

stubs/lib%.so: stubs/%.c
	gcc -Wall -shared -fPIC -o $@ $<

test: $(STUBS)
	LD_LIBRARY_PATH=$(CURDIR)/stubs xvfb-run -a dotnet test tests/Tests.vbproj

.PHONY: all test
