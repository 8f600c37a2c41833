Namespace FenleTra.CloudLicense
''' <summary>The key (固有キー) that tells this PC apart, read through WMI.</summary>
Public Class PCUserLicence
    ''' <summary>The board serial number and processor ID of this PC, spaces removed; "" when WMI can't be read.</summary>
    Public Shared Function getKoyuKey() As String
        Try
            Dim locator As WbemScripting.ISWbemLocator = CType(CreateObject("WbemScripting.SWbemLocator"), WbemScripting.ISWbemLocator)
            Dim services As Object = locator.ConnectServer(".", "root\cimv2")
            Dim sb As New System.Text.StringBuilder
            For Each board As Object In services.ExecQuery("SELECT SerialNumber FROM Win32_BaseBoard")
                sb.Append(board.SerialNumber)
            Next
            For Each cpu As Object In services.ExecQuery("SELECT ProcessorId FROM Win32_Processor")
                sb.Append(cpu.ProcessorId)
            Next
            Return sb.ToString.Replace(" ", "")
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
End Namespace
