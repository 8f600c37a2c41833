Option Strict Off
Option Explicit On

Namespace ADODB_Processing

  ''' <summary>
  ''' Class Command
  ''' </summary>
  ''' <remarks>
  ''' g2.ADODB_Processing.Command
  ''' </remarks>
  Public Class Command

    ''' <summary>
    ''' mCommandType
    ''' </summary>
    Private m_CommandType As ADODB.CommandTypeEnum = ADODB.CommandTypeEnum.adCmdTable
    ''' <summary>
    ''' CommandType
    ''' </summary>
    Public Property CommandType() As ADODB.CommandTypeEnum
      Get
        Return m_CommandType
      End Get
      Set(ByVal Value As ADODB.CommandTypeEnum)
        m_CommandType = Value
      End Set
    End Property
    ''' <summary>
    ''' mCommandText
    ''' </summary>
    Private m_CommandText As String = Nothing
    ''' <summary>
    ''' CommandText
    ''' </summary>
    Public Property CommandText() As String
      Get
        Return m_CommandText
      End Get
      Set(ByVal Value As String)
        m_CommandText = Value
      End Set
    End Property
    ''' <summary>
    ''' mRecordsAffected
    ''' </summary>
    Private m_RecordsAffected As Long = 0
    ''' <summary>
    ''' RecordsAffected
    ''' </summary>
    Public Property RecordsAffected() As Long
      Get
        Return m_RecordsAffected
      End Get
      Set(ByVal Value As Long)
        m_RecordsAffected = Value
      End Set
    End Property
    ''' <summary>
    ''' mParameters
    ''' </summary>
    Private m_Parameters As Object() = Nothing
    ''' <summary>
    ''' Parameters
    ''' </summary>
    Public Property Parameters() As Object
      Get
        Return m_Parameters
      End Get
      Set(ByVal Value As Object)
        ' Value must be an Object array, because the field is typed Object().
        m_Parameters = Value
      End Set
    End Property
    ''' <summary>
    ''' mOptions
    ''' </summary>
    Private m_Options As Integer = -1
    ''' <summary>
    ''' Options
    ''' </summary>
    Public Property Options() As Integer
      Get
        Return m_Options
      End Get
      Set(ByVal Value As Integer)
        m_Options = Value
      End Set
    End Property
    ''' <summary>
    ''' mException
    ''' </summary>
    Private m_Exception As String = Nothing
    ''' <summary>
    ''' Exceptionproperty 
    ''' </summary>
    Public ReadOnly Property Exception() As String
      Get
        Return m_Exception
      End Get
    End Property

    ''' <summary>
    ''' ADODB.Command Execute method
    ''' </summary>
    ''' <param name="ADODB_Cnn">
    ''' ADODB.Connection
    ''' </param>
    ''' <param name="ADODB_Rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <param name="RecordsAffected">
    ''' Long
    ''' </param>
    ''' <param name="Parameters">
    ''' Object ()
    ''' </param>
    ''' <param name="Options">
    ''' Integer
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Execute(ByRef ADODB_Cnn As ADODB.Connection, Optional ByRef ADODB_Rst As ADODB.Recordset = Nothing, Optional ByVal RecordsAffected As Long = 0, Optional ByVal Parameters() As Object = Nothing, Optional ByVal Options As Integer = -1) As Boolean

      ' Created outside the Try, so a failure to create the ADO command raises to the caller
      ' instead of returning False.
      Dim ADODB_Cmd As ADODB.Command = New ADODB.Command

      Try
        ' The caller's reference is replaced before anything can fail, so on failure it holds a
        ' new, unopened recordset rather than its previous value or Nothing.
        ADODB_Rst = New ADODB.Recordset
        ADODB_Cmd.ActiveConnection = ADODB_Cnn
        ' The default adCmdTable makes ADO treat CommandText as a table name unless CommandType is
        ' set first.
        ADODB_Cmd.CommandType = m_CommandType
        ADODB_Cmd.CommandText = m_CommandText

        ' Recordsaffected
        If RecordsAffected = 0 Then
        Else
          m_RecordsAffected = RecordsAffected
        End If
        ' Parameters
        If Parameters Is Nothing Then
        Else
          m_Parameters = Parameters
        End If
        ' Options
        If Options = -1 Then
        Else
          m_Options = Options
        End If

        ' Without parameters the argument is omitted, so ADO receives no parameter array.
        If m_Parameters Is Nothing Then
          ADODB_Rst = ADODB_Cmd.Execute(m_RecordsAffected, , m_Options)
        Else
          ADODB_Rst = ADODB_Cmd.Execute(m_RecordsAffected, m_Parameters, m_Options)
        End If

        ' The function stays False unless this line is reached; on False, read Exception for the
        ' message.
        Execute = True

      Catch ex As Exception
        ' Only the message is kept. A later successful call does not clear it, so check the return
        ' value before trusting Exception.
        m_Exception = ex.Message
      End Try

    End Function

  End Class

  ''' <summary>
  ''' Class Recordset
  ''' </summary>
  ''' <remarks>
  ''' g2.ADODB_Processing.Recordset
  ''' </remarks>
  Public Class Recordset

    ''' <summary>
    ''' mCursorLocation
    ''' </summary>
    Private m_CursorLocation As ADODB.CursorLocationEnum = ADODB.CursorLocationEnum.adUseServer

    ''' <summary>
    ''' CursorLocation
    ''' </summary>
    Public Property CursorLocation() As ADODB.CursorLocationEnum
      Get
        Return m_CursorLocation
      End Get
      Set(ByVal Value As ADODB.CursorLocationEnum)
        m_CursorLocation = Value
      End Set
    End Property

    ''' <summary>
    ''' mCursorType
    ''' </summary>
    Private m_CursorType As ADODB.CursorTypeEnum = ADODB.CursorTypeEnum.adOpenForwardOnly

    ''' <summary>
    ''' CursorType
    ''' </summary>
    Public Property CursorType() As ADODB.CursorTypeEnum
      Get
        Return m_CursorType
      End Get
      Set(ByVal Value As ADODB.CursorTypeEnum)
        m_CursorType = Value
      End Set
    End Property

    ''' <summary>
    ''' mLockType
    ''' </summary>
    Private m_LockType As ADODB.LockTypeEnum = ADODB.LockTypeEnum.adLockReadOnly

    ''' <summary>
    ''' LockType
    ''' </summary>
    Public Property LockType() As ADODB.LockTypeEnum
      Get
        Return m_LockType
      End Get
      Set(ByVal Value As ADODB.LockTypeEnum)
        m_LockType = Value
      End Set
    End Property

    ''' <summary>
    ''' mOptions
    ''' </summary>
    Private m_Options As Integer = -1

    ''' <summary>
    ''' Options
    ''' </summary>
    Public Property Options() As Integer
      Get
        Return m_Options
      End Get
      Set(ByVal Value As Integer)
        m_Options = Value
      End Set
    End Property

    ''' <summary>
    ''' mAffect
    ''' </summary>
    Private m_Affect As ADODB.AffectEnum = ADODB.AffectEnum.adAffectCurrent

    ''' <summary>
    ''' Affect
    ''' </summary>
    Public Property Affect() As ADODB.AffectEnum
      Get
        Return m_Affect
      End Get
      Set(ByVal Value As ADODB.AffectEnum)
        m_Affect = Value
      End Set
    End Property

    ''' <summary>
    ''' mException
    ''' </summary>
    Private m_Exception As String = Nothing

    ''' <summary>
    ''' Exception
    ''' </summary>
    Public ReadOnly Property Exception() As String
      Get
        Return m_Exception
      End Get
    End Property

    ''' <summary>
    ''' ADODB.Recordset Open
    ''' </summary>
    ''' <param name="ADODB_Cnn">
    ''' ADODB.Connection
    ''' </param>
    ''' <param name="ADODB_Rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <param name="Source">
    ''' Object
    ''' </param>
    ''' <param name="CursorType">
    ''' ADODB.CursorTypeEnum
    ''' </param>
    ''' <param name="LockType">
    ''' ADODB.LockTypeEnum
    ''' </param>
    ''' <param name="Options">
    ''' Integer
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Open(ByRef ADODB_Cnn As ADODB.Connection, ByRef ADODB_Rst As ADODB.Recordset, ByRef Source As Object, Optional ByVal CursorType As ADODB.CursorTypeEnum = ADODB.CursorTypeEnum.adOpenForwardOnly, Optional ByVal LockType As ADODB.LockTypeEnum = ADODB.LockTypeEnum.adLockReadOnly, Optional ByVal Options As Integer = -1) As Boolean

      Try
        ADODB_Rst = New ADODB.Recordset
        ' ADO accepts CursorLocation only while the recordset is closed, so it is applied before
        ' Open.
        ADODB_Rst.CursorLocation = m_CursorLocation
        ' CursorType
        If CursorType = ADODB.CursorTypeEnum.adOpenForwardOnly Then
        Else
          m_CursorType = CursorType
        End If
        ' LockType
        If LockType = ADODB.LockTypeEnum.adLockReadOnly Then
        Else
          m_LockType = LockType
        End If
        ' Options
        If Options = -1 Then
        Else
          m_Options = Options
        End If

        ' Source is passed straight through, so it can be anything ADO's Open takes, such as SQL
        ' text or a table name, read according to Options.
        ADODB_Rst.Open(Source, ADODB_Cnn, m_CursorType, m_LockType, m_Options)

        Open = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset Close
    ''' </summary>
    ''' <param name="ADODB_Rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Close(ByRef ADODB_Rst As ADODB.Recordset) As Boolean

      Try
        ' If Close raises, for example when the reference is Nothing, the reference is not cleared
        ' and the function returns False.
        ADODB_Rst.Close()
        ' Clears the caller's variable, because the parameter is ByRef.
        ADODB_Rst = Nothing

        Close = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset AddNew
    ''' </summary>
    ''' <param name="ADODB_Rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function AddNew(ByRef ADODB_Rst As ADODB.Recordset) As Boolean

      Try
        ADODB_Rst.AddNew()

        AddNew = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset Delete
    ''' </summary>
    ''' <param name="ADODB_Rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <param name="Affect">
    ''' ADODB.AffectEnum
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Delete(ByRef ADODB_rst As ADODB.Recordset, Optional ByVal Affect As ADODB.AffectEnum = ADODB.AffectEnum.adAffectCurrent) As Boolean

      Try
        ' Affect
        If Affect = ADODB.AffectEnum.adAffectCurrent Then
        Else
          m_Affect = Affect
        End If

        ADODB_rst.Delete(m_Affect)

        Delete = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset Update
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Update(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ' Needs a pending AddNew or field edit and a lock type other than adLockReadOnly, which is
        ' this class's default; otherwise ADO raises and False is returned.
        ADODB_rst.Update()

        Update = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset CancelUpdate
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function CancelUpdate(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ADODB_rst.CancelUpdate()

        CancelUpdate = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset MoveFirst
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function MoveFirst(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ' On an empty recordset ADO raises instead of moving, so False here can mean that no rows
        ' were returned.
        ADODB_rst.MoveFirst()

        MoveFirst = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset MoveNext
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function MoveNext(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ' Moving past EOF raises, so test EOF before calling this in a loop.
        ADODB_rst.MoveNext()

        MoveNext = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset MovePrevious
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function MovePrevious(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ' The default adOpenForwardOnly cursor does not allow moving backwards; choose another
        ' cursor type when opening.
        ADODB_rst.MovePrevious()

        MovePrevious = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset MoveLast
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function MoveLast(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ADODB_rst.MoveLast()

        MoveLast = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

    ''' <summary>
    ''' ADODB.Recordset Requery
    ''' </summary>
    ''' <param name="ADODB_rst">
    ''' ADODB.Recordset
    ''' </param>
    ''' <returns>
    ''' Boolean
    ''' </returns>
    Public Function Requery(ByRef ADODB_rst As ADODB.Recordset) As Boolean

      Try
        ' Requery runs the source again with the settings used at Open and changes the current
        ' row.
        ADODB_rst.Requery()

        Requery = True

      Catch ex As Exception
        m_Exception = ex.Message
      End Try

    End Function

  End Class

End Namespace
