''' <summary>
''' GI選択: the design document picker (frmTreeview_GI) followed by the estimate options (frmTreeview_GI_Sub).
''' </summary>
Public Class DataSelect_GI
    Inherits DataSelect_Base

    Public Sub New()
        str_SystemID = "GI"
    End Sub

    Public Overrides Function DataSelect(ByRef strDataBasePath As String, ByRef intDataID As Integer, ByRef datDataSakusei As Date, ByRef intSekisanID As Integer, ByRef intLV As Nullable(Of Integer), ByRef blnTokutanMeisai As Nullable(Of Boolean), ByRef blnKeihiMeisai As Nullable(Of Boolean),
    ByRef strKoujimei As String) As Boolean
        ' An empty path opens the file dialog. Cancelling that dialog returns "", so the function
        ' stops with False.
        If strDataBasePath = "" Then strDataBasePath = SelectFile("")
        If strDataBasePath.Length = 0 Then Return False

        Dim ds As New DataSet
        Dim clsDataOperator As New DataOperator_GI
        ' ds comes from DataSelectGet on the chosen file and feeds the first tree form.
        clsDataOperator.DataSelectGet(ds, strDataBasePath)
        str_DataBasePath = strDataBasePath

        Dim dlgResult As DialogResult
        Dim form As frmTreeview_GI
        ' On each Retry a fresh form is built from the path and data set the previous form ended
        ' with, so an .mdb switched in DataSelectRetry carries over. intDataID is the caller's
        ' value every time.
        Do
            form = New frmTreeview_GI
            AddHandler form.DataSelectRetry, AddressOf DataSelectRetry
            form.DataBasePath = str_DataBasePath
            form.DataID = intDataID
            form.TreeDataSet = ds
            dlgResult = form.ShowDialog
            str_DataBasePath = form.DataBasePath
            ds = form.TreeDataSet
        Loop While dlgResult = DialogResult.Retry
        ' On any result other than OK, only strDataBasePath may have changed, and only when it was
        ' picked at the start.
        If dlgResult <> DialogResult.OK Then Return False
        strDataBasePath = str_DataBasePath
        intDataID = form.DataID
        ' 作成日 is the file's creation time, not a value stored in the database.
        datDataSakusei = IO.File.GetCreationTime(strDataBasePath)

        Dim frmSub As New frmTreeview_GI_Sub
        frmSub.DataID = intDataID
        ' SekisanOpt reads the options' Visible, which only holds once the form is shown.
        Dim intID As Integer = intDataID
        ' intID is a copy because a lambda cannot use the ByRef parameter intDataID. ds here is
        ' the data set the last tree form returned.
        AddHandler frmSub.Shown, Sub() frmSub.SekisanOpt(ds.Tables("Table_KaisouKihon"), intID)
        If frmSub.ShowDialog <> DialogResult.OK Then Return False
        ' The sub form's values are written to the outputs only after OK.
        intSekisanID = frmSub.SekisanNo
        intLV = frmSub.Level
        blnTokutanMeisai = frmSub.TokutanMeisai
        blnKeihiMeisai = frmSub.Keihi
        strKoujimei = frmSub.Koujimei
        Return True
    End Function

    ''' <summary>mdb選択: another .mdb is picked and its design documents replace the tree.</summary>
    Private Sub DataSelectRetry(ByVal sender As Object, ByVal e As SelectDataSetInfoEventArgs)
        Dim strPath As String = SelectFile("")
        ' A cancelled dialog leaves e unchanged, so the form keeps its current path and tree.
        If strPath.Length = 0 Then Return
        Dim ds As New DataSet
        Dim clsDataOperator As New DataOperator_GI
        clsDataOperator.DataSelectGet(ds, strPath)
        e.DataBasePath = strPath
        e.SelectDataSet = ds
        CType(sender, frmTreeview_GI).DataBasePath = strPath
    End Sub

    Public Overrides Function DataSelect(ByRef dicPrm As Dictionary(Of String, Object)) As Boolean
        ' Missing keys fall back to defaults: an empty path, 0 for 工事No, 積算No and 指定階層, and False
        ' for the two flags.
        str_DataBasePath = cls_DicSyori.ValueGet(dicPrm, "データベースパス", GetType(System.String), "")
        int_DataID = cls_DicSyori.ValueGet(dicPrm, "工事No", GetType(System.Int32), 0)
        dat_DataSakusei = cls_DicSyori.ValueGet(dicPrm, "作成日", GetType(System.DateTime), #12/30/1899#)
        int_SekisanID = cls_DicSyori.ValueGet(dicPrm, "積算No", GetType(System.Int32), 0)
        Dim intLV As Nullable(Of Integer) = cls_DicSyori.ValueGet(dicPrm, "指定階層", GetType(System.Int32), 0)
        Dim blnTokutan As Nullable(Of Boolean) = cls_DicSyori.ValueGet(dicPrm, "特別単価表", GetType(System.Boolean), False)
        Dim blnKeihi As Nullable(Of Boolean) = cls_DicSyori.ValueGet(dicPrm, "経費明細", GetType(System.Boolean), False)
        Dim strKoujimei As String = ""
        ' On failure, dicPrm is left as it was.
        If Not DataSelect(str_DataBasePath, int_DataID, dat_DataSakusei, int_SekisanID, intLV, blnTokutan, blnKeihi, strKoujimei) Then Return False
        cls_DicSyori.ValueSet(dicPrm, "データベースパス", str_DataBasePath)
        cls_DicSyori.ValueSet(dicPrm, "工事No", int_DataID)
        cls_DicSyori.ValueSet(dicPrm, "作成日", dat_DataSakusei)
        cls_DicSyori.ValueSet(dicPrm, "積算No", int_SekisanID)
        ' The Nullable results are written back only when the sub form gave a value, so a Nothing
        ' keeps the caller's entry.
        If intLV.HasValue Then cls_DicSyori.ValueSet(dicPrm, "指定階層", intLV.Value)
        If blnTokutan.HasValue Then cls_DicSyori.ValueSet(dicPrm, "特別単価表", blnTokutan.Value)
        If blnKeihi.HasValue Then cls_DicSyori.ValueSet(dicPrm, "経費明細", blnKeihi.Value)
        Return True
    End Function
End Class
