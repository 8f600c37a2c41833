''' <summary>
''' Serves as a base for data-selection classes: subclasses override the two DataSelect overloads
''' and use the protected fields, and SelectFile lets the user pick a data file. The DataSelect
''' bodies are empty, so unless overridden they return False.
''' </summary>
Public Class DataSelect_Base
	Protected str_SystemID As String
	Protected str_DataBasePath As String
	Protected int_DataID As Integer
	Protected dat_DataSakusei As Date
	Protected int_SekisanID As Integer
	Protected cls_DicSyori As New FenleTra.Common.Dictionary


	''' <summary>
	''' Every parameter is ByRef, so an override can pass the chosen values back to the caller
	''' through them.
	''' </summary>
	Public Overridable Function DataSelect(ByRef strDataBasePath As String, ByRef intDataID As Integer, ByRef datDataSakusei As Date, ByRef intSekisanID As Integer, ByRef intLV As Nullable(Of Integer), ByRef blnTokutanMeisai As Nullable(Of Boolean), ByRef blnKeihiMeisai As Nullable(Of Boolean),
	ByRef strKoujimei As String) As Boolean

	End Function

	Public Overridable Function DataSelect(ByRef dicPrm As Dictionary(Of String, Object)) As Boolean

	End Function

       ''' <summary>
       ''' ファイル選択
       ''' </summary>
       ''' <param name="strIniDir"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Friend Function SelectFile(Optional ByVal strIniDir As String = "") As String
           Dim ofd As New OpenFileDialog()
           Dim strFilePath As String = ""

           ofd.Title = "ファイルを開く"

           ' Or evaluates both sides; Dir returns "" for a missing folder, so a blank or
           ' nonexistent start folder falls back to C:\.
           If strIniDir = "" Or Dir(strIniDir, FileAttribute.Directory) = "" Then
               ofd.InitialDirectory = "C:\"
           Else
               ofd.InitialDirectory = strIniDir
           End If

           ofd.Filter = "データ ファイル|*.mdb;*.accdb;*.cdt;*.csa"

           ofd.RestoreDirectory = True
           ofd.ShowHelp = True
           ofd.CheckFileExists = True
           ofd.CheckPathExists = True
           ofd.AddExtension = True
           ofd.ValidateNames = True

           ' On Cancel, strFilePath stays "", which is what callers get back.
           If ofd.ShowDialog() = DialogResult.OK Then
               strFilePath = ofd.FileName
           End If
           ofd.Dispose()
           ofd = Nothing


           Return strFilePath

       End Function
   End Class
