# make: builds the driver stand-in and both parts; make test: also runs all the tests.
export LD_LIBRARY_PATH := $(CURDIR)/stubs

build: stubs/libtedia_DAQ01.so
	dotnet build 001_Project1/src
	dotnet build 002_ExampleAnalog/src

stubs/libtedia_DAQ01.so: stubs/tedia_DAQ01.c
	gcc -shared -fPIC -O2 -o $@ $< -lm

test: build
	xvfb-run -a dotnet test 001_Project1/tests
	dotnet test 002_ExampleAnalog/tests

.PHONY: build test
