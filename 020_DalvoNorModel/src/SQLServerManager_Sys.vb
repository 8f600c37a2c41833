' Fills the S000 table of a ServerSet_Sys dataset through a generated table adapter, either all
' rows or through the adapter's A000 query. Fill currently delegates only to S000_Fill. Each call
' makes a new adapter and points it at the base class's _strConnectionString before filling, and
' failures are rethrown as ApplicationException with the original message.
Option Strict Off
Option Explicit On
Imports FenleTra.Common
Imports System.Data.SqlClient

Public Class SQLServerManager_Sys
    Inherits SQLServerManager_Base

    Private _tblS000 As ServerSet_Sys.S000DataTable
    Private _IsS000Loaded As Boolean
    Private _CtApplicationDirectory As String

    Sub New(ByVal strConnectionString As String)

        dataBaseName = "CtSys"
    End Sub

    Property CtApplicationDirectory() As String
        Get
            Return _CtApplicationDirectory
        End Get
        Set(ByVal Value As String)
            _CtApplicationDirectory = Value
        End Set
    End Property


    Public ReadOnly Property IsS000Loaded() As Boolean
        Get
            Return _IsS000Loaded
        End Get
    End Property


    Function Fill(ByVal ds_Sys As ServerSet_Sys) As Boolean
        Try
            S000_Fill(ds_Sys)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

    Public Function S000_Fill(ByVal ds_Sys As ServerSet_Sys) As Boolean
        Try
            Dim daS000 As New ServerSet_SysTableAdapters.S000TableAdapter
            ' The connection string is set before Fill, so the adapter connects with the base
            ' class's string and not with its own default.
            daS000.Connection.ConnectionString = _strConnectionString
            daS000.Fill(ds_Sys.S000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function


    Public Function S000_FillBy_A000(ByVal ds_Sys As ServerSet_Sys, ByVal A000 As String) As Boolean
        Try
            Dim daS000 As New ServerSet_SysTableAdapters.S000TableAdapter
            daS000.Connection.ConnectionString = _strConnectionString
            ' The adapter's FillBy_A000 query runs with the given A000 and fills ds_Sys.S000.
            daS000.FillBy_A000(ds_Sys.S000, A000)
            Return True
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
    End Function

End Class
