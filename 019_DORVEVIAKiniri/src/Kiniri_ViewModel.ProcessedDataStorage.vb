Imports DalvoNor.Model

''' <summary>Event id of the Kiniri log entries.</summary>
Public Enum EventIdentifier
    Sample = 1
End Enum

Partial Public Class Kiniri_ViewModel

    ''' <summary>The PDF shown last (handed on to KiniriPDF_Disp).</summary>
    Private _gOpenPDFInfo As String

    ''' <summary>
    ''' Keeps the processed-data text (the serialized dictionaries of kiniri_SyorisumiData_Save) in
    ''' the priced-document database: in T090's memo column, on the row of L000_No 0 and
    ''' カウントNo -intレコード件数, below the numbers of the shelf rows.
    ''' </summary>
    Private Sub Prm_Kihon_Save(dsSekkeisyo As DataSet_Sekkeisyo, DataManager_Sekkeisyo1 As DataManager_Sekkeisyo, strMojiretu As String, intレコード件数 As Integer)
        DataManager_Sekkeisyo1.T090_Fill(dsSekkeisyo)
        Dim row = dsSekkeisyo.T090.FindByL000_NoL001_カウントNo(0, -intレコード件数)
        If row Is Nothing Then
            row = dsSekkeisyo.T090.NewT090Row
            row.L000_No = 0
            row.L001_カウントNo = -intレコード件数
            row.L002_親No = -1
            dsSekkeisyo.T090.AddT090Row(row)
        End If
        row.M900_M_予備1 = strMojiretu
        DataManager_Sekkeisyo1.T090_Update(dsSekkeisyo)
    End Sub

    ''' <summary>
    ''' Reads back what Prm_Kihon_Save kept for kainsu into strJyohoName ("" when nothing was
    ''' kept). strCommand and strTar (the database the data manager opens) are left as they are.
    ''' </summary>
    Private Sub Prm_Kihon_Load(dsSekkeisyo As DataSet_Sekkeisyo, DataManager_Sekkeisyo1 As DataManager_Sekkeisyo, ByRef strJyohoName As String,
                               ByRef strCommand As String, strTar As String, kainsu As Integer)
        DataManager_Sekkeisyo1.T090_Fill(dsSekkeisyo)
        Dim row = dsSekkeisyo.T090.FindByL000_NoL001_カウントNo(0, -kainsu)
        strJyohoName = If(row Is Nothing OrElse row.IsM900_M_予備1Null, "", row.M900_M_予備1)
    End Sub

End Class
