' Code-behind class for a view that declares no members of its own.
Imports System.Windows.Controls

Public Class Cyokko_View_基礎単価


End Class
