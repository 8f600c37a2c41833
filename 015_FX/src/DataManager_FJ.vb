Imports System.Data.OleDb

''' <summary>
''' Reads the photo (PHOTOT), drawing (DRAFTT) and folder (FOLDERT) tables of a FJ photo file's database
''' into DataSet_FJ, and writes the photos picked in frmTreeviewCals to its Table_Photo.
''' </summary>
Public Class DataManager_FJ
    Inherits DataManager

    Public Sub New()
        str_SystemID = "FJ"
    End Sub

    Public Overrides Function DataSelectRead(ByRef ds As DataSet) As Boolean
        Return True
    End Function

    Public Overrides Function DataRead(ByRef ds As DataSet, ByRef dic As Dictionary(Of String, Object)) As Boolean
        Dim ads As New DataSet_FJ
        Using cn As New OleDbConnection(My.Settings.DatabaseConnectionString_FJ)
            For Each tbl As DataTable In New DataTable() {ads.PHOTOT, ads.DRAFTT, ads.FOLDERT}
                Using da As New OleDbDataAdapter("SELECT * FROM " & tbl.TableName, cn)
                    da.Fill(tbl)
                End Using
            Next
        End Using
        ds = ads
        Return True
    End Function

    Public Overrides Function DataReadCheck(ByRef dic As Dictionary(Of String, Object)) As Boolean
        Dim strMsg As String = ""
        Return cls_DicSyori.KeysExistCheck(dic, "データベースパス;", strMsg)
    End Function

    ''' <summary>
    ''' Adds one row to Table_Photo. Every row after the first takes the next ID1, and intID1 is
    ''' left at the ID1 given, so detail rows added next can hang under it.
    ''' </summary>
    Public Sub NewPhotoDataRowAdd(ByVal tbl As DataTable, ByRef intID1 As Integer, ByVal intID2 As Integer, ByVal intParentID As Integer,
                                  ByVal intLine As Integer, ByVal intKubun As Integer, ByVal strMeisyo As String, ByVal strPath As String,
                                  ByVal strDataName As String, ByVal strDataValue As String)
        If tbl.Rows.Count > 0 Then intID1 += 1
        tbl.Rows.Add(intID1, intID2, intParentID, intLine, intKubun, strMeisyo, strPath, strDataName, strDataValue)
    End Sub
End Class
