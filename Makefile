# Crusper runs under Mono; stubs/ stands in for what Windows gives it (see README.md).
STUBS := $(CURDIR)/stubs
EXE := $(CURDIR)/src/bin/Debug/net48/Crusper.exe
RUN_KEY := $(HOME)/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run
export PATH := $(STUBS):$(PATH)
export LD_LIBRARY_PATH := $(STUBS)
export MONO_IOMAP := all
export MONO_HELP_VIEWER := $(STUBS)/browser
export MONO_WINFORMS_XIM_STYLE := disabled

.PHONY: build test run

build: $(STUBS)/libuser32.so
	dotnet build src/Crusper.vbproj -nologo -v q

$(STUBS)/libuser32.so: $(STUBS)/user32.c
	gcc -shared -fPIC -Wall -O2 -o $@ $< -lX11 -lXi -lpthread

$(RUN_KEY):
	mkdir -p $@

test: build $(RUN_KEY)
	xvfb-run -a -s "-screen 0 1024x768x24" dotnet test tests/Crusper.Tests -nologo

run: build $(RUN_KEY)
	mono $(EXE) $(ARGS)
