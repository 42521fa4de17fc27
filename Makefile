# Builds the stand-ins of stubs/ and every project; `make test` also runs all the tests.
STUBS = stubs/bin/libmtdll.so stubs/bin/libwin32.so

all: $(STUBS)
	dotnet build MTSamples.sln

stubs/bin/libmtdll.so: stubs/mtdll/mtdll.c
	mkdir -p stubs/bin
	gcc -shared -fPIC -O2 -o $@ $< -lX11 -lpthread

stubs/bin/libwin32.so: stubs/win32/win32.c
	mkdir -p stubs/bin
	gcc -shared -fPIC -O2 -o $@ $< -lX11

test: all
	dotnet test MTSamples.sln --no-build

.PHONY: all test
