' Removes the form's even-numbered tab pages, from TabPage2 up to its grid count, and leaves the
' odd-numbered ones.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Scripting
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Data.Common
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports ORS = Microsoft.Office.Interop.Access.Dao
Imports Microsoft.Office.Interop

Partial Module ModuB
	
	Public Sub UnLoad_Grid(ByRef frm As Object)
		
		Dim i As Short
		Dim X As Integer
		
		X = 2
		' With a count of 5 this removes TabPage2 and TabPage4. With a count below 2 it removes
		' nothing.
		For i = X To frm.GridArray_Count Step 2
			frm.TabControl1.TabPages.Remove(CType(frm.TabControl1.TabPages("TabPage" & i), System.Windows.Forms.TabPage))
		Next 
	End Sub
	
End Module
