' Each class carries the outcome of one completed asynchronous call to the cloud service, in the
' event-argument form built on AsyncCompletedEventArgs. Every class follows the same pattern: the
' constructor keeps the raw results array and hands the error, cancellation flag and caller state
' to the base class. Its typed Result property first rethrows any failure and then converts
' element 0 of the array to that operation's return type. The classes share no state with each
' other. A reader should check Error or Cancelled, or be ready to catch, before touching Result,
' because reading it after a failed or cancelled call throws instead of returning a value.
Option Strict On
Option Explicit On


Namespace FenleTra.CloudLicense.ServiceReference_Cloud
    
    ''' <summary>
    ''' The attributes mark the class as tool-generated and make the debugger step over its members,
    ''' so stepping into Result while debugging does not stop inside this code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the exact array the constructor received, not a copy, so any later change the
        ''' creator makes to it shows up through Result; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Results comes first here, but the base constructor takes exception, cancelled and
        ''' userState without it. Those three back the inherited Error, Cancelled and UserState
        ''' properties, which a handler can read without touching Result.
        ''' </summary>
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' When Error is set this throws a TargetInvocationException wrapping it, and when
                ' Cancelled is True it throws an InvalidOperationException. In both cases the
                ' results array is never indexed, so it may be Nothing or empty for a failed call.
                Me.RaiseExceptionIfNecessary
                ' Option Strict On forces an explicit conversion from Object. CType to String
                ' turns a Nothing element into Nothing and converts other values through the VB
                ' runtime, so a boxed Integer 5 would come back as "5" rather than throwing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the class above; only the type of Result and the cast target change, while
    ''' the field, constructor and exception check are identical.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetDataUsingDataContractCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CompositeType
            Get
                Me.RaiseExceptionIfNecessary
                ' For a non-primitive target like CompositeType, CType performs a plain cast: an
                ' element of any other runtime type throws InvalidCastException, so the stored
                ' element must already be the deserialized CompositeType.
                Return CType(Me.results(0),CompositeType)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetT_項目別ファイル構成情報CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As T_項目別ファイル構成情報()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array cast returns the same array instance held in results. Two handlers
                ' reading Result from one event object therefore share the elements, and edits
                ' made by one are seen by the other.
                Return CType(Me.results(0),T_項目別ファイル構成情報())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetT_FileListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Nothing is validated at construction: a Nothing or empty results array is accepted here
        ''' and only fails when Result is read after a successful call.
        ''' </summary>
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing and an empty array are distinct outcomes; the cast passes either through
                ' unchanged, so callers must test for Nothing before using Length.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetDownloadServerFileInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As T_ファイル情報()
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to an array of T_ファイル情報 without copying or checking its
                ' contents; the elements themselves may still be Nothing.
                Return CType(Me.results(0),T_ファイル情報())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Update_T_FilePathCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Collections.Generic.Dictionary(Of String, String)
            Get
                Me.RaiseExceptionIfNecessary
                ' The dictionary instance is returned as stored, on every read. Adding or removing
                ' keys through one reference changes what every later reader of Result sees.
                Return CType(Me.results(0),System.Collections.Generic.Dictionary(Of String, String))
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' This and the five classes that follow all expose DownLoadFile() and are
                ' identical apart from their names, so a change to how one converts its result
                ' should be made in each to keep them uniform.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileList_forClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result here repeats the exception check on every access, so a failed
                ' call throws each time the property is read, not just the first time.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileList_forCDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned array is whatever the results array held at index 0; a successful
                ' call whose element is Nothing yields Nothing, not an empty array.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileList_forCD_ShinkiCDModeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same DownLoadFile() cast; if element 0 held some other array type, CType would
                ' throw InvalidCastException rather than convert the elements.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' Conversion and failure rules match the other DownLoadFile() result classes
                ' exactly.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadFileList_TypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadFile()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same DownLoadFile() cast as the classes above; callers can rely on the same
                ' Nothing and exception behavior.
                Return CType(Me.results(0),DownLoadFile())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_ListTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Same String() handling as GetT_FileListCompletedEventArgs, including the
                ' distinction between Nothing and an empty array.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_CyumonID_ByHaspIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer goes through VB runtime conversion. A Nothing
                ' element yields 0, a boxed Long 7 yields 7, and the string "12" yields 12. A
                ' non-numeric string throws InvalidCastException, and a value beyond Integer range
                ' throws OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_DownLoadProtectFile_forClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As DownLoadProtectFile
            Get
                Me.RaiseExceptionIfNecessary
                ' A single DownLoadProtectFile object rather than an array; a Nothing element is
                ' returned as Nothing, and any other type throws InvalidCastException.
                Return CType(Me.results(0),DownLoadProtectFile)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Get_ProtectIDs_forCDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ProtectIDList()
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to an array of ProtectIDList, returning the stored instance
                ' as is.
                Return CType(Me.results(0),ProtectIDList())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Update_T_DownloadServerFileInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other Integer results, a Nothing element reads as 0, so 0 cannot be
                ' told apart from a missing value through this property alone.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VersionNotificationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Boolean maps a Nothing element to False and converts other values
                ' through the VB runtime. A boxed Integer 0 gives False, 1 gives True, and the
                ' string "True" gives True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Update_T_DownloadServerFileInfoWithVerCheckCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As KoshinFileResult()
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to an array of KoshinFileResult; like the other arrays, it is
                ' the stored instance, not a copy.
                Return CType(Me.results(0),KoshinFileResult())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetProtectInfoByKoyukeyWithLicenseUsedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ProtectInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' This and the next two classes all expose a single ProtectInfo and share the same
                ' cast. A Nothing element comes back as Nothing, so callers must test it before
                ' reading its members.
                Return CType(Me.results(0),ProtectInfo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetProtectInfoByKoyukeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ProtectInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' Identical conversion to the class above; only the class name differs.
                Return CType(Me.results(0),ProtectInfo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TourokuKoyukeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ProtectInfo
            Get
                Me.RaiseExceptionIfNecessary
                ' Same ProtectInfo cast; failure and cancellation surface as exceptions from
                ' RaiseExceptionIfNecessary before this line runs.
                Return CType(Me.results(0),ProtectInfo)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ReleaseProtectByKoyukeyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Nullable(Of Boolean)
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the plain Boolean results, a Nothing element stays Nothing here. That
                ' gives callers three outcomes, True, False or no value, so they must check
                ' HasValue before reading Value.
                Return CType(Me.results(0),System.Nullable(Of Boolean))
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CheckCloudLicenseOnlineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Integer conversion as elsewhere: a Nothing element reads as 0, and a numeric
                ' string is converted rather than rejected.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
End Namespace
