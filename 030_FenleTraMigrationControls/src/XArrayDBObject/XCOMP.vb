' Comparison operators 1 to 6; XCOMP_DEFAULT shares value 1 with XCOMP_EQ, so the two compare
' equal.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Namespace XArrayDBObject
Public Enum XCOMP
	XCOMP_EQ = 1
	XCOMP_DEFAULT = 1
	XCOMP_LT = 2
	XCOMP_LE = 3
	XCOMP_GT = 4
	XCOMP_GE = 5
	XCOMP_NE = 6
End Enum
End Namespace
