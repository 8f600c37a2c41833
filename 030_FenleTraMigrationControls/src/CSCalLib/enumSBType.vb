' Scroll bar options: none 0, horizontal 1, vertical 2; no combined value.
Option Strict Off
Option Explicit On
Namespace CSCalLib
Public Enum enumSBType
	_CS_SB_NONE = 0
	_CS_SB_HORIZONTAL = 1
	_CS_SB_VERTICAL =2
End Enum
End Namespace
