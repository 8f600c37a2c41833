Imports Microsoft.Win32

Namespace Configuration.Install
''' <summary>
''' Finds the installed Adobe Reader or Acrobat through the registry's App Paths.
''' </summary>
Public Class Adobe_Reader_Acrobat
    ''' <summary>
    ''' intBit（32 又は 64）のレジストリで AcroRd32.exe、無ければ Acrobat.exe のパス。どちらも無い時は ""
    ''' </summary>
    Public Function checkInstall(ByVal intBit As Integer) As String
        Using hklm = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, If(intBit = 32, RegistryView.Registry32, RegistryView.Registry64))
            For Each strExe In {"AcroRd32.exe", "Acrobat.exe"}
                Using key = hklm.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & strExe)
                    If key IsNot Nothing AndAlso Not String.IsNullOrEmpty(CStr(key.GetValue(""))) Then Return CStr(key.GetValue(""))
                End Using
            Next
        End Using
        Return ""
    End Function
End Class
End Namespace
