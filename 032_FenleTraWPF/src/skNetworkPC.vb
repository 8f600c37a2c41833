Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace NetworkConnect
    ''' <summary>A host path that can't be reached when its shares are asked for.</summary>
    Public Class NetWorkPathErrorException
        Inherits Exception
        ''' <summary>
        ''' GetSharesFromHost builds the message from the host path it could not reach.
        ''' </summary>
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class
End Namespace

''' <summary>Network PCs and their shares, read through netapi32 (Windows).</summary>
Namespace skNetworkPC
    ''' <summary>One PC on the network; Path is its UNC root (\\name).</summary>
    Public Class DomainPCInfo
        Public Property Name As String
        ''' <summary>
        ''' Path is built from Name on every read, so Name "PC01" gives "\\PC01".
        ''' </summary>
        Public ReadOnly Property Path As String
            Get
                Return "\\" & Name
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>The network node of the folder tree: the PCs found so far.</summary>
    Public Class NetworkInfo
        Implements INotifyPropertyChanged
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
        Public Property DomainPCInfos As DomainPCInfo()
        ''' <summary>
        ''' The DomainPCInfos setter raises nothing itself, so after assigning a new array the
        ''' caller must call this for bound views to update.
        ''' </summary>
        Public Sub DomainPCInfosRefresh()
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("DomainPCInfos"))
        End Sub
    End Class

    Public Class NetServer
        ''' <summary>
        ''' A return of 0 means success and any other value is a Win32 error code; the buffer the
        ''' API allocates is released with NetApiBufferFree.
        ''' </summary>
        <DllImport("netapi32.dll", CharSet:=CharSet.Unicode)>
        Private Shared Function NetServerEnum(servername As String, level As Integer, ByRef bufptr As IntPtr, prefmaxlen As Integer, ByRef entriesread As Integer,
                                              ByRef totalentries As Integer, servertype As Integer, domain As String, resume_handle As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' The field order and Unicode strings must match the native SERVER_INFO_100 layout,
        ''' because PtrToStructure reads each entry straight from the buffer.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Structure SERVER_INFO_100
            Public platform_id As Integer
            Public name As String
        End Structure

        ''' <summary>The PCs of a domain or workgroup.</summary>
        Public Shared Function GetServerDomainInfo(domain As String) As DomainPCInfo()
            Dim buf As IntPtr, read, total As Integer
            ' Level 100 asks for SERVER_INFO_100 entries; a null server name enumerates from the
            ' local computer, and prefmaxlen -1 lets the API allocate as much as it needs.
            Dim rc = NetServerEnum(Nothing, 100, buf, -1, read, total, &H3, domain, IntPtr.Zero)
            If rc <> 0 Then Throw New Win32Exception(rc)
            Try
                Dim size = Marshal.SizeOf(GetType(SERVER_INFO_100))
                Dim list As New List(Of DomainPCInfo)
                For i As Integer = 0 To read - 1
                    ' Entries lie back to back, so entry i starts at buf + i * size; only the read
                    ' entries are walked.
                    Dim info = CType(Marshal.PtrToStructure(buf + i * size, GetType(SERVER_INFO_100)), SERVER_INFO_100)
                    list.Add(New DomainPCInfo With {.Name = info.name})
                Next
                Return list.ToArray
            Finally
                ' Finally frees the API buffer even if marshalling an entry throws. The free
                ' function is shared from NetShare.
                NetShare.NetApiBufferFree(buf)
            End Try
        End Function
    End Class

    Public Class NetShare
        <DllImport("netapi32.dll", CharSet:=CharSet.Unicode)>
        Private Shared Function NetShareEnum(servername As String, level As Integer, ByRef bufptr As IntPtr, prefmaxlen As Integer, ByRef entriesread As Integer,
                                             ByRef totalentries As Integer, resume_handle As IntPtr) As Integer
        End Function

        <DllImport("netapi32.dll")>
        Friend Shared Function NetApiBufferFree(buffer As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' The layout matches the native SHARE_INFO_1 (netname, type, remark), because entries are
        ''' read from the buffer by position.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Structure SHARE_INFO_1
            Public netname As String
            Public type As Integer
            Public remark As String
        End Structure

        ''' <summary>The names of the disk shares of a host (\\name); hidden shares ($) are left out.</summary>
        Public Shared Function GetSharesFromHost(host As String) As List(Of String)
            Dim buf As IntPtr, read, total As Integer
            ' Level 1 returns SHARE_INFO_1 entries; host is passed as written, in the \\name form.
            Dim rc = NetShareEnum(host, 1, buf, -1, read, total, IntPtr.Zero)
            ' Code 53 gets its own exception type, so callers can tell an unreachable host from
            ' other Win32 failures, which throw Win32Exception.
            If rc = 53 Then Throw New NetworkConnect.NetWorkPathErrorException(host & " に接続できません。")
            If rc <> 0 Then Throw New Win32Exception(rc)
            Try
                Dim size = Marshal.SizeOf(GetType(SHARE_INFO_1))
                Dim list As New List(Of String)
                For i As Integer = 0 To read - 1
                    Dim info = CType(Marshal.PtrToStructure(buf + i * size, GetType(SHARE_INFO_1)), SHARE_INFO_1)
                    ' type 0 keeps only disk shares, and a trailing "$" drops hidden ones, so a
                    ' disk share named "Data$" is left out.
                    If info.type = 0 AndAlso Not info.netname.EndsWith("$") Then list.Add(info.netname)
                Next
                Return list
            Finally
                NetApiBufferFree(buf)
            End Try
        End Function
    End Class
End Namespace
