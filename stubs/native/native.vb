' The native stand-in is win32.c; this project only builds it (see native.vbproj). The assembly itself stays empty.
