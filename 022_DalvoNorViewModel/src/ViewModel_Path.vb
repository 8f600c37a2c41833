' Resolves the data folder for a program kubu under CommonApplicationData\CalvaNor and seeds it
' from another kubu's folder when it does not yet exist. An optional suffix is read from CT.ini
' next to the executing assembly. That suffix is appended both to the folder name and to the
' registry key consulted for the stored old ID. Errors are logged, and the path computed so far is
' returned.
Imports La = DalvoNor.Model
Imports System.Windows
Imports System.IO

Public Class ViewModel_Path
    Private myEventlog As FenleTra.Common.SkLog.SKEventLog
    Private myFilelog As FenleTra.Common.SkLog.SKFileLog
    Sub New()
        myEventlog = TryCast(Application.Current.Properties("eventlog"), FenleTra.Common.SkLog.SKEventLog)
        myFilelog = TryCast(Application.Current.Properties("filelog"), FenleTra.Common.SkLog.SKFileLog)
    End Sub

    ''' <summary>
    ''' Returns "" if an exception occurs before the path is built; otherwise it returns the path,
    ''' even if the copy step failed.
    ''' </summary>
    Public Function getOEM_Registry_Name_Folder(Prokubu As Integer) As String

        Dim strDefault As String = ""

        Try
            Dim strProfile As String = ""
            ' The ini file is looked up in the folder holding this assembly, not in the current
            ' directory.
            Dim strIniFile As String = Path.Combine(Path.GetDirectoryName(
                            System.Reflection.Assembly.GetExecutingAssembly.Location), "CT.ini")      ' 初期化定義ファイル格納フォルダー
            Dim Module_Local As DalvoNor.Model.Global_Variable

            '-------------------------------------------------------------------------------
            '   文字列項目の取り込み
            '-------------------------------------------------------------------------------

            If File.Exists(strIniFile) Then

                Dim skf As New FenleTra.Common.SkFile.SkFile
                Dim strGetProfile_OEMName As String = ""

                strGetProfile_OEMName = skf.IniFile_Get("設定", "レジストリ", "", strIniFile)

                ' A missing file or a blank setting leaves the suffix empty, so both the folder
                ' and the registry key are used without a suffix.
                If Not String.IsNullOrWhiteSpace(strGetProfile_OEMName) Then
                    strProfile = strGetProfile_OEMName
                End If

            End If

            Module_Local = New DalvoNor.Model.Global_Variable()
            ' 2023.04.09 CTで作成したラベルファイルが他の区分で印刷できないため区画を統一する。        
            Module_Local.Program_Kubu = Prokubu

            ' The folder name is Program_OEM_Name, read after Program_Kubu is set, followed by the
            ' suffix.
            strDefault = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData),
                                  "CalvaNor", Module_Local.Program_OEM_Name & strProfile)



        If Not My.Computer.FileSystem.DirectoryExists(strDefault) Then

            ' GetValue returns the default "" when the OLDID value is absent.
            Dim s As String = My.Computer.Registry.GetValue(
                   "HKEY_CURRENT_USER\Software\VB and VBA Program Settings\CT" & strProfile, "OLDID", "")


        ' The stored ID selects a kubu whose folder becomes the copy source.
        Dim i As Integer = Module_Local.getProgram_Kubu_From_ProjectID(s)

        Module_Local.Program_Kubu = i
            Dim sy As String = Module_Local.Program_OEM_Name
            Dim OEM As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData),
                                      "CalvaNor", sy & strProfile)

            ' A missing source folder throws and is caught below, so strDefault is still returned;
            ' OnlyErrorDialogs shows a dialog only on errors, and DoNothing ignores a user cancel.
            My.Computer.FileSystem.CopyDirectory(OEM, strDefault,
            Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
            Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        End If
        Catch ex As Exception
            myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning)
            myFilelog.Append(ex.Message, EventLogEntryType.Warning)
        End Try

        Return strDefault

    End Function


End Class
