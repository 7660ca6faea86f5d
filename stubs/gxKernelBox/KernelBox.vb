' Stand-in for the maker's gxKernelBox library: the transcoder uses none of its types and only reads
' the file version of gxKernelBox.dll in its About window, so this library is empty.
