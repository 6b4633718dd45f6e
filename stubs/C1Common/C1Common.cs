// Stand-in for ComponentOne's C1.Common assembly, the shared library that the real C1FlexGrid ships with.
// The stand-in grid (stubs/C1FlexGrid) needs none of its types, so it holds none: the assembly is there
// because 020 ConfigEditor uses its grid only when both C1.Common.dll and C1.Win.C1FlexGrid.dll sit beside
// the program.
