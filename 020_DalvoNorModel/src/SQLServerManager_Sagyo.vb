' Database manager whose constructor only sets the base-class database name to Ct作業.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports FenleTra.Common

Public Class SQLServerManager_Sagyo
    Inherits SQLServerManager_Base

    Sub New()
        dataBaseName = "Ct作業"
    End Sub

End Class
