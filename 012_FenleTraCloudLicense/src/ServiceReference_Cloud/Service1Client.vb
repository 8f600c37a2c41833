Option Strict On
Option Explicit On


Namespace FenleTra.CloudLicense.ServiceReference_Cloud
    
    ''' <summary>
    ''' Client for the IService1 contract. Every operation appears in three forms: a blocking call,
    ''' a Begin/End pair for the IAsyncResult pattern, and an Async method that reports through a
    ''' Completed event. All three forms share the one channel this instance owns.
    ''' DebuggerStepThrough makes the debugger step over these members. Close the client when done,
    ''' but a client in the Faulted state throws on Close and must be aborted instead.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class Service1Client
        Inherits System.ServiceModel.ClientBase(Of FenleTra.CloudLicense.ServiceReference_Cloud.IService1)
        Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1
        
        ''' <summary>
        ''' Each operation keeps three cached delegates: begin, end, and the completion callback
        ''' that is posted through the synchronization context. They stay Nothing until the matching
        ''' Async method is first called on this instance.
        ''' </summary>
        Private onBeginGetDataDelegate As BeginOperationDelegate
        
        ''' <summary>
        ''' Holds the delegate to OnEndGetData once GetDataAsync has set it. InvokeAsync runs it
        ''' after the reply has arrived, and the array it returns becomes Results on the completion
        ''' arguments. The layout of that array is therefore what GetDataCompletedEventArgs is built
        ''' from.
        ''' </summary>
        Private onEndGetDataDelegate As EndOperationDelegate
        
        ''' <summary>
        ''' Holds the delegate to OnGetDataCompleted. InvokeAsync does not call it directly. It
        ''' posts it through the synchronization context captured when the call started, and that
        ''' context decides on which thread GetDataCompleted is raised.
        ''' </summary>
        Private onGetDataCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Starts the three-delegate set for GetDataUsingDataContract. Each operation has a set of
        ''' its own, so starting calls to one operation never touches the delegates or the Completed
        ''' event of another.
        ''' </summary>
        Private onBeginGetDataUsingDataContractDelegate As BeginOperationDelegate
        
        ''' <summary>
        ''' End delegate for GetDataUsingDataContract. Its target wraps the CompositeType reply in a
        ''' one-element Object array. That is the same result shape every end delegate in this class
        ''' returns, whatever the reply type.
        ''' </summary>
        Private onEndGetDataUsingDataContractDelegate As EndOperationDelegate
        
        Private onGetDataUsingDataContractCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for the operation whose argument array holds three Integers. Like every
        ''' field in this group, it is assigned only inside its own Async method and read only
        ''' there. It therefore stays Nothing on a client that uses only the blocking or Begin/End
        ''' forms.
        ''' </summary>
        Private onBeginGetT_項目別ファイル構成情報Delegate As BeginOperationDelegate
        
        Private onEndGetT_項目別ファイル構成情報Delegate As EndOperationDelegate
        
        Private onGetT_項目別ファイル構成情報CompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGetT_FileListDelegate As BeginOperationDelegate
        
        Private onEndGetT_FileListDelegate As EndOperationDelegate
        
        Private onGetT_FileListCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGetDownloadServerFileInfoDelegate As BeginOperationDelegate
        
        Private onEndGetDownloadServerFileInfoDelegate As EndOperationDelegate
        
        Private onGetDownloadServerFileInfoCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for Update_T_FilePath. Its target is the only begin adapter here that
        ''' casts a String array, rather than a single value, out of the argument array.
        ''' </summary>
        Private onBeginUpdate_T_FilePathDelegate As BeginOperationDelegate
        
        Private onEndUpdate_T_FilePathDelegate As EndOperationDelegate
        
        Private onUpdate_T_FilePathCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadFileListDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileListDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileListCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadFileList_forClientDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileList_forClientDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileList_forClientCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadFileList_forCDDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileList_forCDDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileList_forCDCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for the first ShinkiCDMode operation. This set and the ByCyumonID set
        ''' below both pack an Integer followed by a Boolean, so their begin adapters read the same
        ''' two slots with the same casts.
        ''' </summary>
        Private onBeginGet_DownLoadFileList_forCD_ShinkiCDModeDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileList_forCD_ShinkiCDModeDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileList_forCD_ShinkiCDModeCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadFileList_TypeDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadFileList_TypeDelegate As EndOperationDelegate
        
        Private onGet_DownLoadFileList_TypeCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for Get_ListTest, which has no operation arguments. Its target ignores
        ''' the argument array, and that is what lets Get_ListTestAsync pass Nothing instead of an
        ''' empty array.
        ''' </summary>
        Private onBeginGet_ListTestDelegate As BeginOperationDelegate
        
        Private onEndGet_ListTestDelegate As EndOperationDelegate
        
        Private onGet_ListTestCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' End delegate for Get_CyumonID_ByHaspID. Its target returns an Integer, so the value is
        ''' boxed into the Object array instead of being stored there as a reference to a result
        ''' object.
        ''' </summary>
        Private onBeginGet_CyumonID_ByHaspIDDelegate As BeginOperationDelegate
        
        Private onEndGet_CyumonID_ByHaspIDDelegate As EndOperationDelegate
        
        Private onGet_CyumonID_ByHaspIDCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGet_DownLoadProtectFile_forClientDelegate As BeginOperationDelegate
        
        Private onEndGet_DownLoadProtectFile_forClientDelegate As EndOperationDelegate
        
        Private onGet_DownLoadProtectFile_forClientCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for Get_ProtectIDs_forCD, one of the three operations here that take no
        ''' arguments. Get_ListTest and CheckCloudLicenseOnline are the other two, and all three
        ''' Async methods pass Nothing in place of an argument array.
        ''' </summary>
        Private onBeginGet_ProtectIDs_forCDDelegate As BeginOperationDelegate
        
        Private onEndGet_ProtectIDs_forCDDelegate As EndOperationDelegate
        
        Private onGet_ProtectIDs_forCDCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginUpdate_T_DownloadServerFileInfoDelegate As BeginOperationDelegate
        
        Private onEndUpdate_T_DownloadServerFileInfoDelegate As EndOperationDelegate
        
        Private onUpdate_T_DownloadServerFileInfoCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for VersionNotification. Its target reads an Integer at index 0 and a
        ''' String at index 1, so each slot needs its own cast.
        ''' </summary>
        Private onBeginVersionNotificationDelegate As BeginOperationDelegate
        
        Private onEndVersionNotificationDelegate As EndOperationDelegate
        
        Private onVersionNotificationCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for the WithVerCheck operation. Its target reads three different types
        ''' from one array: a String, then an Integer, then a Boolean.
        ''' </summary>
        Private onBeginUpdate_T_DownloadServerFileInfoWithVerCheckDelegate As BeginOperationDelegate
        
        Private onEndUpdate_T_DownloadServerFileInfoWithVerCheckDelegate As EndOperationDelegate
        
        Private onUpdate_T_DownloadServerFileInfoWithVerCheckCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for the operation that sends a String key and a Boolean. Its target
        ''' unpacks them at indices 0 and 1 with two different conversions.
        ''' </summary>
        Private onBeginGetProtectInfoByKoyukeyWithLicenseUsedDelegate As BeginOperationDelegate
        
        Private onEndGetProtectInfoByKoyukeyWithLicenseUsedDelegate As EndOperationDelegate
        
        Private onGetProtectInfoByKoyukeyWithLicenseUsedCompletedDelegate As System.Threading.SendOrPostCallback
        
        Private onBeginGetProtectInfoByKoyukeyDelegate As BeginOperationDelegate
        
        Private onEndGetProtectInfoByKoyukeyDelegate As EndOperationDelegate
        
        Private onGetProtectInfoByKoyukeyCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for TourokuKoyukey. Its target reads three Strings by position, so its
        ''' slots cannot be told apart by type.
        ''' </summary>
        Private onBeginTourokuKoyukeyDelegate As BeginOperationDelegate
        
        Private onEndTourokuKoyukeyDelegate As EndOperationDelegate
        
        Private onTourokuKoyukeyCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for ReleaseProtectByKoyukey. On the end side this is the only operation
        ''' here whose reply is a Nullable(Of Boolean).
        ''' </summary>
        Private onBeginReleaseProtectByKoyukeyDelegate As BeginOperationDelegate
        
        Private onEndReleaseProtectByKoyukeyDelegate As EndOperationDelegate
        
        Private onReleaseProtectByKoyukeyCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Begin delegate for the last cached set. CheckCloudLicenseOnline takes no arguments, so,
        ''' as for Get_ListTest and Get_ProtectIDs_forCD, its begin adapter never reads the array it
        ''' is given.
        ''' </summary>
        Private onBeginCheckCloudLicenseOnlineDelegate As BeginOperationDelegate
        
        Private onEndCheckCloudLicenseOnlineDelegate As EndOperationDelegate
        
        Private onCheckCloudLicenseOnlineCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Reads the single endpoint configured for IService1 in the application configuration.
        ''' ClientBase throws InvalidOperationException when configuration defines no endpoint or
        ''' more than one endpoint for this contract. Use the named overload when there are several.
        ''' </summary>
        Public Sub New()
            ' Construction reads configuration but opens no connection. The channel opens on an
            ' explicit Open or on the first operation call, so an unreachable service shows up as
            ' an exception at that call and not here.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName must match the name attribute of a client endpoint in
        ''' configuration; an unknown name throws at construction, before any call is made.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name is handed straight to ClientBase; nothing here trims or checks it. A
            ' mistyped name shows up only as the exception ClientBase throws while this
            ' constructor runs.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces only the address of the named endpoint; binding and behaviours
        ''' still come from configuration. The string must be an absolute URI, or construction
        ''' throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' This overload lets the same configured binding point at a different host at run
            ' time. The address overrides configuration for this instance only, and other clients
            ' built from the same endpoint name keep the configured address.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, except that an EndpointAddress can also carry an identity
        ''' and address headers along with the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The EndpointAddress is used as given. Its URI scheme must still suit the configured
            ' binding, for example http for an HTTP binding; otherwise ClientBase rejects the
            ' address.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client with no configuration at all: binding and address are used exactly as
        ''' given. Time-outs, message size quotas and security settings then come only from the
        ''' binding object.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Neither argument is checked here. No endpoint behaviours from configuration apply
            ' with this overload, so any that are needed must be added to Endpoint in code before
            ' the channel is first opened.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' One Completed event serves all Async calls of the same operation on this client. The
        ''' handler list is read when a completion is dispatched, not when the call starts. A
        ''' handler removed in between therefore misses that completion.
        ''' </summary>
        Public Event GetDataCompleted As System.EventHandler(Of GetDataCompletedEventArgs)
        
        ''' <summary>
        ''' Raised only from OnGetDataUsingDataContractCompleted. Like every Completed event here,
        ''' it fires once for each Async call of its own operation, on success or failure alike, as
        ''' long as a handler is attached when the completion is posted.
        ''' </summary>
        Public Event GetDataUsingDataContractCompleted As System.EventHandler(Of GetDataUsingDataContractCompletedEventArgs)
        
        ''' <summary>
        ''' Handlers receive typed arguments built from Results, Error, Cancelled and UserState.
        ''' They should look at Error before reading the T_項目別ファイル構成情報 array, since Results is
        ''' Nothing after a failed call.
        ''' </summary>
        Public Event GetT_項目別ファイル構成情報Completed As System.EventHandler(Of GetT_項目別ファイル構成情報CompletedEventArgs)
        
        ''' <summary>
        ''' Only GetT_FileListAsync leads to this event. The blocking GetT_FileList and the
        ''' Begin/End pair return their results directly and never raise it.
        ''' </summary>
        Public Event GetT_FileListCompleted As System.EventHandler(Of GetT_FileListCompletedEventArgs)
        
        ''' <summary>
        ''' A handler attached once with AddHandler stays attached across calls. A single
        ''' registration therefore serves every later GetDownloadServerFileInfoAsync call on this
        ''' client until RemoveHandler is used.
        ''' </summary>
        Public Event GetDownloadServerFileInfoCompleted As System.EventHandler(Of GetDownloadServerFileInfoCompletedEventArgs)
        
        Public Event Update_T_FilePathCompleted As System.EventHandler(Of Update_T_FilePathCompletedEventArgs)
        
        ''' <summary>
        ''' Raised for every Get_DownLoadFileListAsync call on this client. The forClient, forCD and
        ''' other variants each raise an event of their own, so a handler here never sees their
        ''' results, even though all of them return DownLoadFile arrays.
        ''' </summary>
        Public Event Get_DownLoadFileListCompleted As System.EventHandler(Of Get_DownLoadFileListCompletedEventArgs)

        Public Event Get_DownLoadFileList_forClientCompleted As System.EventHandler(Of Get_DownLoadFileList_forClientCompletedEventArgs)
        
        Public Event Get_DownLoadFileList_forCDCompleted As System.EventHandler(Of Get_DownLoadFileList_forCDCompletedEventArgs)
        
        ''' <summary>
        ''' Reports Get_DownLoadFileList_forCD_ShinkiCDModeAsync only. The ByCyumonID variant, which
        ''' has the same argument shape, reports through the next event.
        ''' </summary>
        Public Event Get_DownLoadFileList_forCD_ShinkiCDModeCompleted As System.EventHandler(Of Get_DownLoadFileList_forCD_ShinkiCDModeCompletedEventArgs)
        
        Public Event Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompleted As System.EventHandler(Of Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedEventArgs)
        
        Public Event Get_DownLoadFileList_TypeCompleted As System.EventHandler(Of Get_DownLoadFileList_TypeCompletedEventArgs)
        
        Public Event Get_ListTestCompleted As System.EventHandler(Of Get_ListTestCompletedEventArgs)
        
        Public Event Get_CyumonID_ByHaspIDCompleted As System.EventHandler(Of Get_CyumonID_ByHaspIDCompletedEventArgs)
        
        ''' <summary>
        ''' Handlers of this event receive a single DownLoadProtectFile through the typed arguments,
        ''' not an array like most of the other download events.
        ''' </summary>
        Public Event Get_DownLoadProtectFile_forClientCompleted As System.EventHandler(Of Get_DownLoadProtectFile_forClientCompletedEventArgs)
        
        Public Event Get_ProtectIDs_forCDCompleted As System.EventHandler(Of Get_ProtectIDs_forCDCompletedEventArgs)
        
        ''' <summary>
        ''' Raised for Update_T_DownloadServerFileInfoAsync only. The WithVerCheck form has an event
        ''' of its own further down, even though both operations take rootUrl first.
        ''' </summary>
        Public Event Update_T_DownloadServerFileInfoCompleted As System.EventHandler(Of Update_T_DownloadServerFileInfoCompletedEventArgs)
        
        ''' <summary>
        ''' Carries the Boolean reply of VersionNotification. After a failed call there is no
        ''' Boolean to read, because Results is then Nothing and only Error is set.
        ''' </summary>
        Public Event VersionNotificationCompleted As System.EventHandler(Of VersionNotificationCompletedEventArgs)
        
        Public Event Update_T_DownloadServerFileInfoWithVerCheckCompleted As System.EventHandler(Of Update_T_DownloadServerFileInfoWithVerCheckCompletedEventArgs)
        
        ''' <summary>
        ''' GetProtectInfoByKoyukeyWithLicenseUsed and GetProtectInfoByKoyukey return the same
        ''' ProtectInfo type but report through separate events, so a handler on one is never called
        ''' for the other.
        ''' </summary>
        Public Event GetProtectInfoByKoyukeyWithLicenseUsedCompleted As System.EventHandler(Of GetProtectInfoByKoyukeyWithLicenseUsedCompletedEventArgs)
        
        Public Event GetProtectInfoByKoyukeyCompleted As System.EventHandler(Of GetProtectInfoByKoyukeyCompletedEventArgs)
        
        ''' <summary>
        ''' TourokuKoyukeyAsync completions arrive here. The arguments are built only from the
        ''' reply, the error, the cancel flag and the user state; the key, account and password that
        ''' were sent are not part of them.
        ''' </summary>
        Public Event TourokuKoyukeyCompleted As System.EventHandler(Of TourokuKoyukeyCompletedEventArgs)
        
        ''' <summary>
        ''' Handlers receive the Nullable reply in boxed form. A successful reply with no value and
        ''' a failed call both leave no Boolean to read, and only Error tells the two apart.
        ''' </summary>
        Public Event ReleaseProtectByKoyukeyCompleted As System.EventHandler(Of ReleaseProtectByKoyukeyCompletedEventArgs)
        
        ''' <summary>
        ''' CheckCloudLicenseOnlineAsync takes no arguments. Its userState overload is therefore the
        ''' only way to tell overlapping checks apart in this handler.
        ''' </summary>
        Public Event CheckCloudLicenseOnlineCompleted As System.EventHandler(Of CheckCloudLicenseOnlineCompletedEventArgs)
        
        ''' <summary>
        ''' Implements binds this method to IService1.GetData. Renaming or changing the signature on
        ''' one side without the other breaks the build.
        ''' </summary>
        Public Function GetData(ByVal value As Integer) As String Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetData
            ' Blocks the calling thread until the service replies. No exception is caught here, so
            ' communication errors, time-outs and errors returned by the service all reach the
            ' caller. A channel in the Faulted state accepts no further calls, so after such a
            ' failure the client has to be replaced.
            Return MyBase.Channel.GetData(value)
        End Function
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this member from IntelliSense in the default view. The
        ''' member stays public and callable.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetData(ByVal value As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetData
            ' Begin and End follow the IAsyncResult pattern. Every BeginGetData must be matched by
            ' exactly one EndGetData with the IAsyncResult it returned, or the reply and any error
            ' are never collected. The callback runs on a thread the channel picks, not on the
            ' caller's thread.
            Return MyBase.Channel.BeginGetData(value, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the same IAsyncResult that BeginGetData returned on this client. A result
        ''' from another operation or another client cannot be completed here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetData(ByVal result As System.IAsyncResult) As String Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetData
            ' EndGetData blocks until the reply has arrived. It rethrows any failure of the call,
            ' including errors the service returned.
            Return MyBase.Channel.EndGetData(result)
        End Function
        
        ''' <summary>
        ''' Private adapter that InvokeAsync calls with the argument array built in GetDataAsync. It
        ''' is needed because InvokeAsync deals only in Object arrays, while BeginGetData takes
        ''' typed parameters.
        ''' </summary>
        Private Function OnBeginGetData(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Option Strict On forbids implicit narrowing from Object, so the boxed Integer is
            ' unboxed with CType. If GetDataAsync ever packed a different type at index 0, this
            ' cast would throw InvalidCastException.
            Dim value As Integer = CType(inValues(0),Integer)
            ' Calling through Me.BeginGetData, rather than the channel directly, gives the public
            ' Begin form and the Async form one shared route. A change to BeginGetData therefore
            ' affects both.
            Return Me.BeginGetData(value, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The single result is wrapped in a one-element Object array because InvokeAsync carries
        ''' every result shape as Object(). Completion handling reads index 0, so this layout must
        ''' stay one element with the return value first.
        ''' </summary>
        Private Function OnEndGetData(ByVal result As System.IAsyncResult) As Object()
            ' This runs on the thread that completes the channel operation, before any
            ' synchronization context is involved. If EndGetData throws, InvokeAsync catches the
            ' exception and carries it into Error instead of letting it escape on that thread.
            Dim retVal As String = Me.EndGetData(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Runs through the captured synchronization context. It only converts the generic
        ''' completion arguments into typed ones and raises the event; the channel call has already
        ''' ended, so nothing done here can change its outcome.
        ''' </summary>
        Private Sub OnGetDataCompleted(ByVal state As Object)
            ' VB stores each event's handler list in a hidden field named after the event plus the
            ' word Event. If no handler is attached when the completion is dispatched, the state
            ' is never unwrapped. The result and any error from the call are then dropped without
            ' a trace, so attach a handler whenever failures of GetDataAsync must be seen.
            If (Not (Me.GetDataCompletedEvent) Is Nothing) Then
                ' The state is the InvokeAsyncCompletedEventArgs that ClientBase builds after
                ' running the end delegate. Its Results array is the one OnEndGetData returned, or
                ' Nothing when the end call threw. In that case Error carries the exception
                ' instead.
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                ' The event is raised through the synchronization context captured when the call
                ' started. For a Windows Forms or WPF caller, that means on the thread that called
                ' GetDataAsync. An exception thrown by a handler is not caught here and surfaces
                ' on that thread.
                RaiseEvent GetDataCompleted(Me, New GetDataCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes Nothing as user state. Overlapping calls then cannot be told apart in the
        ''' handler, because every GetData call raises the same GetDataCompleted event.
        ''' </summary>
        Public Overloads Sub GetDataAsync(ByVal value As Integer)
            ' Forwards with Nothing as user state. All setup lives in the two-argument overload,
            ' so both forms behave the same except for what comes back in UserState.
            Me.GetDataAsync(value, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged as UserState on the completion arguments. It is the only
        ''' link between a request and its completion when several requests are in flight.
        ''' </summary>
        Public Overloads Sub GetDataAsync(ByVal value As Integer, ByVal userState As Object)
            ' The three delegates are created on first use and kept for the life of the client, so
            ' repeated calls reuse one instance of each. Two threads racing here can both assign.
            ' Each still builds a delegate to the same method on the same object, so the later
            ' write changes nothing about how the call runs.
            If (Me.onBeginGetDataDelegate Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance. The cached delegate therefore
                ' always calls back into this client, and it keeps the client reachable for as
                ' long as InvokeAsync holds the delegate during a call.
                Me.onBeginGetDataDelegate = AddressOf Me.OnBeginGetData
            End If
            If (Me.onEndGetDataDelegate Is Nothing) Then
                Me.onEndGetDataDelegate = AddressOf Me.OnEndGetData
            End If
            If (Me.onGetDataCompletedDelegate Is Nothing) Then
                Me.onGetDataCompletedDelegate = AddressOf Me.OnGetDataCompleted
            End If
            ' ClientBase.InvokeAsync captures the caller's synchronization context and starts the
            ' call through the begin delegate with the packed arguments. It runs the end delegate
            ' when the reply arrives, then posts the completed delegate back through that context.
            ' The order of the Object array must match the indices read in OnBeginGetData, where
            ' value sits at index 0.
            MyBase.InvokeAsync(Me.onBeginGetDataDelegate, New Object() {value}, Me.onEndGetDataDelegate, Me.onGetDataCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' The CompositeType argument is serialized into the request, and the returned value is a
        ''' new object deserialized from the reply. Changes the service makes therefore never appear
        ''' in the object the caller passed in.
        ''' </summary>
        Public Function GetDataUsingDataContract(ByVal composite As CompositeType) As CompositeType Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetDataUsingDataContract
            Return MyBase.Channel.GetDataUsingDataContract(composite)
        End Function
        
        ''' <summary>
        ''' The IAsyncResult returned here must later go to EndGetDataUsingDataContract on this same
        ''' client. The asyncState given here comes back as its AsyncState and is unrelated to the
        ''' userState of the Async form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetDataUsingDataContract(ByVal composite As CompositeType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetDataUsingDataContract
            Return MyBase.Channel.BeginGetDataUsingDataContract(composite, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetDataUsingDataContract(ByVal result As System.IAsyncResult) As CompositeType Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetDataUsingDataContract
            Return MyBase.Channel.EndGetDataUsingDataContract(result)
        End Function
        
        ''' <summary>
        ''' Same unpacking pattern as OnBeginGetData, but for a reference type. CType acts as a
        ''' reference conversion here, so a Nothing composite passes through as Nothing and reaches
        ''' the channel unchanged.
        ''' </summary>
        Private Function OnBeginGetDataUsingDataContract(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim composite As CompositeType = CType(inValues(0),CompositeType)
            Return Me.BeginGetDataUsingDataContract(composite, callback, asyncState)
        End Function
        
        Private Function OnEndGetDataUsingDataContract(ByVal result As System.IAsyncResult) As Object()
            ' A Nothing reply still yields a one-element array holding Nothing. Results itself is
            ' Nothing only when EndGetDataUsingDataContract threw, so the two cases stay
            ' distinguishable.
            Dim retVal As CompositeType = Me.EndGetDataUsingDataContract(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetDataUsingDataContractCompleted(ByVal state As Object)
            ' If no handler is attached at this point, the state object is simply dropped. It
            ' holds only the finished call's results, error and user state, so nothing needs
            ' releasing.
            If (Not (Me.GetDataUsingDataContractCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                ' The typed arguments are built from the generic ones field by field. The Results
                ' array is passed as the same reference that OnEndGetDataUsingDataContract
                ' returned.
                RaiseEvent GetDataUsingDataContractCompleted(Me, New GetDataUsingDataContractCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetDataUsingDataContractAsync(ByVal composite As CompositeType)
            Me.GetDataUsingDataContractAsync(composite, Nothing)
        End Sub
        
        Public Overloads Sub GetDataUsingDataContractAsync(ByVal composite As CompositeType, ByVal userState As Object)
            ' Delegates are cached per client and never shared between clients, because each one
            ' is bound to this instance through AddressOf Me.
            If (Me.onBeginGetDataUsingDataContractDelegate Is Nothing) Then
                Me.onBeginGetDataUsingDataContractDelegate = AddressOf Me.OnBeginGetDataUsingDataContract
            End If
            If (Me.onEndGetDataUsingDataContractDelegate Is Nothing) Then
                Me.onEndGetDataUsingDataContractDelegate = AddressOf Me.OnEndGetDataUsingDataContract
            End If
            If (Me.onGetDataUsingDataContractCompletedDelegate Is Nothing) Then
                Me.onGetDataUsingDataContractCompletedDelegate = AddressOf Me.OnGetDataUsingDataContractCompleted
            End If
            ' The single element is a reference type, so no boxing takes place here, unlike the
            ' Integer packed in GetDataAsync.
            MyBase.InvokeAsync(Me.onBeginGetDataUsingDataContractDelegate, New Object() {composite}, Me.onEndGetDataUsingDataContractDelegate, Me.onGetDataUsingDataContractCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' SeihinID, BukakariNen and BukakariTuki are sent by position in this order. Swapping two
        ''' of these Integers still compiles but asks the service for different data. The returned
        ''' array is handed back unchanged, whether it is empty or Nothing.
        ''' </summary>
        Public Function GetT_項目別ファイル構成情報(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As T_項目別ファイル構成情報() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetT_項目別ファイル構成情報
            ' Example: the call GetT_項目別ファイル構成情報(5, 10, 20) sends SeihinID 5, BukakariNen 10 and
            ' BukakariTuki 20 in that order. The array the channel returns is the very object this
            ' method returns.
            Return MyBase.Channel.GetT_項目別ファイル構成情報(SeihinID, BukakariNen, BukakariTuki)
        End Function
        
        ''' <summary>
        ''' asyncState is any object the caller wants back on the IAsyncResult. It is not sent to
        ''' the service and has no link to the three Integers.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetT_項目別ファイル構成情報(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetT_項目別ファイル構成情報
            Return MyBase.Channel.BeginGetT_項目別ファイル構成情報(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same array type as the blocking form. An error returned by the service for a
        ''' call started with Begin surfaces here, not at Begin.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetT_項目別ファイル構成情報(ByVal result As System.IAsyncResult) As T_項目別ファイル構成情報() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetT_項目別ファイル構成情報
            Return MyBase.Channel.EndGetT_項目別ファイル構成情報(result)
        End Function
        
        ''' <summary>
        ''' Indices 0 to 2 must follow the order packed in GetT_項目別ファイル構成情報Async; all three are
        ''' boxed Integers.
        ''' </summary>
        Private Function OnBeginGetT_項目別ファイル構成情報(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Example: for the packed array {5, 10, 20}, these three lines yield SeihinID 5,
            ' BukakariNen 10 and BukakariTuki 20. Each unboxing turns the Object back into a plain
            ' Integer.
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim BukakariNen As Integer = CType(inValues(1),Integer)
            Dim BukakariTuki As Integer = CType(inValues(2),Integer)
            Return Me.BeginGetT_項目別ファイル構成情報(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        Private Function OnEndGetT_項目別ファイル構成情報(ByVal result As System.IAsyncResult) As Object()
            ' The array reply is kept as one element and not spread across Results. Results(0) is
            ' the whole T_項目別ファイル構成情報 array, or Nothing if the service returned none.
            Dim retVal As T_項目別ファイル構成情報() = Me.EndGetT_項目別ファイル構成情報(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetT_項目別ファイル構成情報Completed(ByVal state As Object)
            If (Not (Me.GetT_項目別ファイル構成情報CompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent GetT_項目別ファイル構成情報Completed(Me, New GetT_項目別ファイル構成情報CompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetT_項目別ファイル構成情報Async(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer)
            ' Starts the call with Nothing as user state. An overlapping call started with a user
            ' state is still reported through the same event, so the handler sees both.
            Me.GetT_項目別ファイル構成情報Async(SeihinID, BukakariNen, BukakariTuki, Nothing)
        End Sub
        
        Public Overloads Sub GetT_項目別ファイル構成情報Async(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal userState As Object)
            If (Me.onBeginGetT_項目別ファイル構成情報Delegate Is Nothing) Then
                Me.onBeginGetT_項目別ファイル構成情報Delegate = AddressOf Me.OnBeginGetT_項目別ファイル構成情報
            End If
            If (Me.onEndGetT_項目別ファイル構成情報Delegate Is Nothing) Then
                Me.onEndGetT_項目別ファイル構成情報Delegate = AddressOf Me.OnEndGetT_項目別ファイル構成情報
            End If
            If (Me.onGetT_項目別ファイル構成情報CompletedDelegate Is Nothing) Then
                Me.onGetT_項目別ファイル構成情報CompletedDelegate = AddressOf Me.OnGetT_項目別ファイル構成情報Completed
            End If
            ' The Object array carries the three Integers in parameter order.
            ' OnBeginGetT_項目別ファイル構成情報 unpacks them by fixed index, so the two places change
            ' together.
            MyBase.InvokeAsync(Me.onBeginGetT_項目別ファイル構成情報Delegate, New Object() {SeihinID, BukakariNen, BukakariTuki}, Me.onEndGetT_項目別ファイル構成情報Delegate, Me.onGetT_項目別ファイル構成情報CompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Returns a String array unchanged from the channel. An empty array and Nothing are both
        ''' possible results that the caller must handle, since nothing is checked here.
        ''' </summary>
        Public Function GetT_FileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As String() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetT_FileList
            ' Takes the same three Integers as GetT_項目別ファイル構成情報 but returns plain Strings instead
            ' of records. Both go through the same channel of this client.
            Return MyBase.Channel.GetT_FileList(SeihinID, BukakariNen, BukakariTuki)
        End Function
        
        ''' <summary>
        ''' The callback given here runs once the reply is in. Calling EndGetT_FileList from inside
        ''' that callback returns without waiting, because the operation has already completed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetT_FileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetT_FileList
            Return MyBase.Channel.BeginGetT_FileList(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetT_FileList(ByVal result As System.IAsyncResult) As String() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetT_FileList
            Return MyBase.Channel.EndGetT_FileList(result)
        End Function
        
        ''' <summary>
        ''' Mirrors OnBeginGetT_項目別ファイル構成情報: three Integers at indices 0, 1 and 2, each unboxed
        ''' before the typed Begin call.
        ''' </summary>
        Private Function OnBeginGetT_FileList(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim BukakariNen As Integer = CType(inValues(1),Integer)
            Dim BukakariTuki As Integer = CType(inValues(2),Integer)
            Return Me.BeginGetT_FileList(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        Private Function OnEndGetT_FileList(ByVal result As System.IAsyncResult) As Object()
            ' The String array lands in Results(0) as one object. Code reading it casts that
            ' element back to String() rather than reading Results itself as the strings.
            Dim retVal() As String = Me.EndGetT_FileList(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetT_FileListCompleted(ByVal state As Object)
            If (Not (Me.GetT_FileListCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent GetT_FileListCompleted(Me, New GetT_FileListCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetT_FileListAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer)
            Me.GetT_FileListAsync(SeihinID, BukakariNen, BukakariTuki, Nothing)
        End Sub
        
        ''' <summary>
        ''' Example: GetT_FileListAsync(1, 2, 3, token) packs {1, 2, 3} and passes token as
        ''' userState. The completion later reports token in UserState, with the String array in
        ''' Results(0).
        ''' </summary>
        Public Overloads Sub GetT_FileListAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal userState As Object)
            If (Me.onBeginGetT_FileListDelegate Is Nothing) Then
                Me.onBeginGetT_FileListDelegate = AddressOf Me.OnBeginGetT_FileList
            End If
            If (Me.onEndGetT_FileListDelegate Is Nothing) Then
                Me.onEndGetT_FileListDelegate = AddressOf Me.OnEndGetT_FileList
            End If
            If (Me.onGetT_FileListCompletedDelegate Is Nothing) Then
                Me.onGetT_FileListCompletedDelegate = AddressOf Me.OnGetT_FileListCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGetT_FileListDelegate, New Object() {SeihinID, BukakariNen, BukakariTuki}, Me.onEndGetT_FileListDelegate, Me.onGetT_FileListCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' strUri is forwarded unchecked. An empty, Nothing or malformed value is judged only by
        ''' the service, and any rejection comes back as an exception from the call.
        ''' </summary>
        Public Function GetDownloadServerFileInfo(ByVal strUri As String) As T_ファイル情報() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetDownloadServerFileInfo
            ' The T_ファイル情報 array is passed straight through. Nothing is cached, so each call makes
            ' a new request to the service.
            Return MyBase.Channel.GetDownloadServerFileInfo(strUri)
        End Function
        
        ''' <summary>
        ''' Returns as soon as the request is under way. A String cannot be changed in place, so
        ''' later assignments to the caller's variable do not alter what was sent.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetDownloadServerFileInfo(ByVal strUri As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetDownloadServerFileInfo
            Return MyBase.Channel.BeginGetDownloadServerFileInfo(strUri, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetDownloadServerFileInfo(ByVal result As System.IAsyncResult) As T_ファイル情報() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetDownloadServerFileInfo
            Return MyBase.Channel.EndGetDownloadServerFileInfo(result)
        End Function
        
        Private Function OnBeginGetDownloadServerFileInfo(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A Nothing element stays Nothing through this conversion. A Nothing strUri given to
            ' the Async form therefore reaches BeginGetDownloadServerFileInfo as Nothing.
            Dim strUri As String = CType(inValues(0),String)
            Return Me.BeginGetDownloadServerFileInfo(strUri, callback, asyncState)
        End Function
        
        Private Function OnEndGetDownloadServerFileInfo(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As T_ファイル情報 = Me.EndGetDownloadServerFileInfo(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetDownloadServerFileInfoCompleted(ByVal state As Object)
            If (Not (Me.GetDownloadServerFileInfoCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent GetDownloadServerFileInfoCompleted(Me, New GetDownloadServerFileInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetDownloadServerFileInfoAsync(ByVal strUri As String)
            Me.GetDownloadServerFileInfoAsync(strUri, Nothing)
        End Sub
        
        Public Overloads Sub GetDownloadServerFileInfoAsync(ByVal strUri As String, ByVal userState As Object)
            If (Me.onBeginGetDownloadServerFileInfoDelegate Is Nothing) Then
                Me.onBeginGetDownloadServerFileInfoDelegate = AddressOf Me.OnBeginGetDownloadServerFileInfo
            End If
            If (Me.onEndGetDownloadServerFileInfoDelegate Is Nothing) Then
                Me.onEndGetDownloadServerFileInfoDelegate = AddressOf Me.OnEndGetDownloadServerFileInfo
            End If
            If (Me.onGetDownloadServerFileInfoCompletedDelegate Is Nothing) Then
                Me.onGetDownloadServerFileInfoCompletedDelegate = AddressOf Me.OnGetDownloadServerFileInfoCompleted
            End If
            ' strUri is the only element, at index 0, which is the index
            ' OnBeginGetDownloadServerFileInfo reads.
            MyBase.InvokeAsync(Me.onBeginGetDownloadServerFileInfoDelegate, New Object() {strUri}, Me.onEndGetDownloadServerFileInfoDelegate, Me.onGetDownloadServerFileInfoCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' strFilenameArray is serialized as one array. The Dictionary(Of String, String) comes
        ''' from the reply, and no key or value is checked on this side.
        ''' </summary>
        Public Function Update_T_FilePath(ByVal strUri As String, ByVal strFilenameArray() As String) As System.Collections.Generic.Dictionary(Of String, String) Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Update_T_FilePath
            ' Example: Update_T_FilePath(u, names), with names holding two file names, sends u and
            ' the whole two-element array as two parameters. The Dictionary returned is a new
            ' object built from the reply, so editing it changes nothing at the service.
            Return MyBase.Channel.Update_T_FilePath(strUri, strFilenameArray)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginUpdate_T_FilePath(ByVal strUri As String, ByVal strFilenameArray() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginUpdate_T_FilePath
            Return MyBase.Channel.BeginUpdate_T_FilePath(strUri, strFilenameArray, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndUpdate_T_FilePath(ByVal result As System.IAsyncResult) As System.Collections.Generic.Dictionary(Of String, String) Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndUpdate_T_FilePath
            Return MyBase.Channel.EndUpdate_T_FilePath(result)
        End Function
        
        ''' <summary>
        ''' The String at index 0 and the array at index 1 are converted differently. The array cast
        ''' is a plain reference conversion, so a Nothing at index 1 passes through unchanged.
        ''' </summary>
        Private Function OnBeginUpdate_T_FilePath(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim strUri As String = CType(inValues(0),String)
            ' The same array object that the caller passed to Update_T_FilePathAsync is cast back
            ' out of inValues. It is not copied here.
            Dim strFilenameArray() As String = CType(inValues(1),String())
            Return Me.BeginUpdate_T_FilePath(strUri, strFilenameArray, callback, asyncState)
        End Function
        
        Private Function OnEndUpdate_T_FilePath(ByVal result As System.IAsyncResult) As Object()
            ' Results(0) holds the Dictionary itself. An empty Dictionary and a Nothing reply are
            ' both possible outcomes of a successful call.
            Dim retVal As System.Collections.Generic.Dictionary(Of String, String) = Me.EndUpdate_T_FilePath(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnUpdate_T_FilePathCompleted(ByVal state As Object)
            If (Not (Me.Update_T_FilePathCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Update_T_FilePathCompleted(Me, New Update_T_FilePathCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwarding overload: both arguments go on untouched, including a Nothing array.
        ''' </summary>
        Public Overloads Sub Update_T_FilePathAsync(ByVal strUri As String, ByVal strFilenameArray() As String)
            Me.Update_T_FilePathAsync(strUri, strFilenameArray, Nothing)
        End Sub
        
        Public Overloads Sub Update_T_FilePathAsync(ByVal strUri As String, ByVal strFilenameArray() As String, ByVal userState As Object)
            If (Me.onBeginUpdate_T_FilePathDelegate Is Nothing) Then
                Me.onBeginUpdate_T_FilePathDelegate = AddressOf Me.OnBeginUpdate_T_FilePath
            End If
            If (Me.onEndUpdate_T_FilePathDelegate Is Nothing) Then
                Me.onEndUpdate_T_FilePathDelegate = AddressOf Me.OnEndUpdate_T_FilePath
            End If
            If (Me.onUpdate_T_FilePathCompletedDelegate Is Nothing) Then
                Me.onUpdate_T_FilePathCompletedDelegate = AddressOf Me.OnUpdate_T_FilePathCompleted
            End If
            ' strUri goes at index 0 and strFilenameArray at index 1, matching the casts in
            ' OnBeginUpdate_T_FilePath.
            MyBase.InvokeAsync(Me.onBeginUpdate_T_FilePathDelegate, New Object() {strUri, strFilenameArray}, Me.onEndUpdate_T_FilePathDelegate, Me.onUpdate_T_FilePathCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Returns DownLoadFile records for the three selection values. The Get_DownLoadFileList
        ''' variants below differ only in which arguments they send.
        ''' </summary>
        Public Function Get_DownLoadFileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList
            ' Example: Get_DownLoadFileList(5, 10, 20) asks for DownLoadFile records for those
            ' three values. The returned array may have any length, including zero.
            Return MyBase.Channel.Get_DownLoadFileList(SeihinID, BukakariNen, BukakariTuki)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList
            Return MyBase.Channel.BeginGet_DownLoadFileList(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DownLoadFile array. The forClient, forCD, ShinkiCDMode, ByCyumonID and Type
        ''' variants return the same type, so a caller can treat all their results alike.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList
            Return MyBase.Channel.EndGet_DownLoadFileList(result)
        End Function
        
        ''' <summary>
        ''' Indices 0 to 2 hold SeihinID, BukakariNen and BukakariTuki. GetT_FileList and
        ''' Get_DownLoadFileList_forCD use the same layout, but each has its own unpacking method
        ''' calling its own Begin form.
        ''' </summary>
        Private Function OnBeginGet_DownLoadFileList(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim BukakariNen As Integer = CType(inValues(1),Integer)
            Dim BukakariTuki As Integer = CType(inValues(2),Integer)
            Return Me.BeginGet_DownLoadFileList(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileListCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileListCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileListCompleted(Me, New Get_DownLoadFileListCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadFileListAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer)
            Me.Get_DownLoadFileListAsync(SeihinID, BukakariNen, BukakariTuki, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileListAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileListDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileListDelegate = AddressOf Me.OnBeginGet_DownLoadFileList
            End If
            If (Me.onEndGet_DownLoadFileListDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileListDelegate = AddressOf Me.OnEndGet_DownLoadFileList
            End If
            If (Me.onGet_DownLoadFileListCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileListCompletedDelegate = AddressOf Me.OnGet_DownLoadFileListCompleted
            End If
            ' Example: Get_DownLoadFileListAsync(5, 10, 20, Nothing) packs {5, 10, 20}. The
            ' handler of Get_DownLoadFileListCompleted later receives the DownLoadFile array in
            ' Results(0), with UserState Nothing.
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileListDelegate, New Object() {SeihinID, BukakariNen, BukakariTuki}, Me.onEndGet_DownLoadFileListDelegate, Me.onGet_DownLoadFileListCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Sends SeihinID alone, without the two further Integers that Get_DownLoadFileList takes.
        ''' </summary>
        Public Function Get_DownLoadFileList_forClient(ByVal SeihinID As Integer) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList_forClient
            ' Example: Get_DownLoadFileList_forClient(5) sends only the Integer 5. No further
            ' values are added on this side.
            Return MyBase.Channel.Get_DownLoadFileList_forClient(SeihinID)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList_forClient(ByVal SeihinID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList_forClient
            Return MyBase.Channel.BeginGet_DownLoadFileList_forClient(SeihinID, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList_forClient(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList_forClient
            Return MyBase.Channel.EndGet_DownLoadFileList_forClient(result)
        End Function
        
        Private Function OnBeginGet_DownLoadFileList_forClient(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A single boxed Integer at index 0. The array built in
            ' Get_DownLoadFileList_forClientAsync has exactly one element, so no other index is
            ' read.
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Return Me.BeginGet_DownLoadFileList_forClient(SeihinID, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList_forClient(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList_forClient(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileList_forClientCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileList_forClientCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileList_forClientCompleted(Me, New Get_DownLoadFileList_forClientCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forClientAsync(ByVal SeihinID As Integer)
            Me.Get_DownLoadFileList_forClientAsync(SeihinID, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forClientAsync(ByVal SeihinID As Integer, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileList_forClientDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileList_forClientDelegate = AddressOf Me.OnBeginGet_DownLoadFileList_forClient
            End If
            If (Me.onEndGet_DownLoadFileList_forClientDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileList_forClientDelegate = AddressOf Me.OnEndGet_DownLoadFileList_forClient
            End If
            If (Me.onGet_DownLoadFileList_forClientCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileList_forClientCompletedDelegate = AddressOf Me.OnGet_DownLoadFileList_forClientCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileList_forClientDelegate, New Object() {SeihinID}, Me.onEndGet_DownLoadFileList_forClientDelegate, Me.onGet_DownLoadFileList_forClientCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Takes the same three Integers in the same order as Get_DownLoadFileList, so the two
        ''' calls can be swapped by mistake without a compile error.
        ''' </summary>
        Public Function Get_DownLoadFileList_forCD(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList_forCD
            ' Despite the identical parameter list, this calls a different contract operation on
            ' the channel than Get_DownLoadFileList does.
            Return MyBase.Channel.Get_DownLoadFileList_forCD(SeihinID, BukakariNen, BukakariTuki)
        End Function
        
        ''' <summary>
        ''' Each Begin method here goes straight to MyBase.Channel and keeps no state of its own.
        ''' The only link to the later End call is the returned IAsyncResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList_forCD(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList_forCD
            Return MyBase.Channel.BeginGet_DownLoadFileList_forCD(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList_forCD(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList_forCD
            Return MyBase.Channel.EndGet_DownLoadFileList_forCD(result)
        End Function
        
        ''' <summary>
        ''' Same three-index layout as OnBeginGet_DownLoadFileList. Only the Begin method called at
        ''' the end differs, and that call is what selects the operation.
        ''' </summary>
        Private Function OnBeginGet_DownLoadFileList_forCD(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim BukakariNen As Integer = CType(inValues(1),Integer)
            Dim BukakariTuki As Integer = CType(inValues(2),Integer)
            Return Me.BeginGet_DownLoadFileList_forCD(SeihinID, BukakariNen, BukakariTuki, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList_forCD(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList_forCD(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileList_forCDCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileList_forCDCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileList_forCDCompleted(Me, New Get_DownLoadFileList_forCDCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forCDAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer)
            Me.Get_DownLoadFileList_forCDAsync(SeihinID, BukakariNen, BukakariTuki, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forCDAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileList_forCDDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileList_forCDDelegate = AddressOf Me.OnBeginGet_DownLoadFileList_forCD
            End If
            If (Me.onEndGet_DownLoadFileList_forCDDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileList_forCDDelegate = AddressOf Me.OnEndGet_DownLoadFileList_forCD
            End If
            If (Me.onGet_DownLoadFileList_forCDCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileList_forCDCompletedDelegate = AddressOf Me.OnGet_DownLoadFileList_forCDCompleted
            End If
            ' Example: Get_DownLoadFileList_forCDAsync(5, 10, 20, "cd") reports "cd" as UserState
            ' in Get_DownLoadFileList_forCDCompleted, never in Get_DownLoadFileListCompleted, even
            ' though both operations send the same values.
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileList_forCDDelegate, New Object() {SeihinID, BukakariNen, BukakariTuki}, Me.onEndGet_DownLoadFileList_forCDDelegate, Me.onGet_DownLoadFileList_forCDCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' ShinkiCDMode is sent as a Boolean alongside SeihinID. In the async path it is boxed into
        ''' the argument array and unboxed at index 1.
        ''' </summary>
        Public Function Get_DownLoadFileList_forCD_ShinkiCDMode(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList_forCD_ShinkiCDMode
            ' Example: Get_DownLoadFileList_forCD_ShinkiCDMode(5, True) sends SeihinID 5 with the
            ' flag set. False is sent just as explicitly; neither value is a default supplied
            ' here.
            Return MyBase.Channel.Get_DownLoadFileList_forCD_ShinkiCDMode(SeihinID, ShinkiCDMode)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList_forCD_ShinkiCDMode
            Return MyBase.Channel.BeginGet_DownLoadFileList_forCD_ShinkiCDMode(SeihinID, ShinkiCDMode, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList_forCD_ShinkiCDMode
            Return MyBase.Channel.EndGet_DownLoadFileList_forCD_ShinkiCDMode(result)
        End Function
        
        Private Function OnBeginGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Example: for the array {5, True}, SeihinID becomes 5 here and ShinkiCDMode becomes
            ' True on the line after the next.
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            ' A Boolean boxed at index 1 is unboxed here; if anything other than a Boolean were
            ' packed there, this CType would throw.
            Dim ShinkiCDMode As Boolean = CType(inValues(1),Boolean)
            Return Me.BeginGet_DownLoadFileList_forCD_ShinkiCDMode(SeihinID, ShinkiCDMode, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList_forCD_ShinkiCDMode(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileList_forCD_ShinkiCDModeCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileList_forCD_ShinkiCDModeCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileList_forCD_ShinkiCDModeCompleted(Me, New Get_DownLoadFileList_forCD_ShinkiCDModeCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forCD_ShinkiCDModeAsync(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean)
            Me.Get_DownLoadFileList_forCD_ShinkiCDModeAsync(SeihinID, ShinkiCDMode, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_forCD_ShinkiCDModeAsync(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileList_forCD_ShinkiCDModeDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileList_forCD_ShinkiCDModeDelegate = AddressOf Me.OnBeginGet_DownLoadFileList_forCD_ShinkiCDMode
            End If
            If (Me.onEndGet_DownLoadFileList_forCD_ShinkiCDModeDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileList_forCD_ShinkiCDModeDelegate = AddressOf Me.OnEndGet_DownLoadFileList_forCD_ShinkiCDMode
            End If
            If (Me.onGet_DownLoadFileList_forCD_ShinkiCDModeCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileList_forCD_ShinkiCDModeCompletedDelegate = AddressOf Me.OnGet_DownLoadFileList_forCD_ShinkiCDModeCompleted
            End If
            ' The Boolean is boxed into the Object array next to the Integer, in parameter order
            ' {SeihinID, ShinkiCDMode}.
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileList_forCD_ShinkiCDModeDelegate, New Object() {SeihinID, ShinkiCDMode}, Me.onEndGet_DownLoadFileList_forCD_ShinkiCDModeDelegate, Me.onGet_DownLoadFileList_forCD_ShinkiCDModeCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Selects by CyumonID instead of SeihinID. Both are Integer, so passing one in place of
        ''' the other compiles and silently asks for other data.
        ''' </summary>
        Public Function Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode
            ' Example: Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(42, False) sends
            ' CyumonID 42 and False to the channel unchanged.
            Return MyBase.Channel.Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(CyumonID, ShinkiCDMode)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode
            Return MyBase.Channel.BeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(CyumonID, ShinkiCDMode, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode
            Return MyBase.Channel.EndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(result)
        End Function
        
        ''' <summary>
        ''' Same two-slot layout as OnBeginGet_DownLoadFileList_forCD_ShinkiCDMode, with CyumonID in
        ''' the Integer slot where that method has SeihinID.
        ''' </summary>
        Private Function OnBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim CyumonID As Integer = CType(inValues(0),Integer)
            Dim ShinkiCDMode As Boolean = CType(inValues(1),Boolean)
            Return Me.BeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(CyumonID, ShinkiCDMode, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompleted(Me, New Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeAsync(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean)
            Me.Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeAsync(CyumonID, ShinkiCDMode, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeAsync(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate = AddressOf Me.OnBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode
            End If
            If (Me.onEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate = AddressOf Me.OnEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode
            End If
            If (Me.onGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedDelegate = AddressOf Me.OnGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate, New Object() {CyumonID, ShinkiCDMode}, Me.onEndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeDelegate, Me.onGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' DownLoadType is a fourth Integer after the three selection values. Its accepted values
        ''' are decided by the service, and no range is checked on this side.
        ''' </summary>
        Public Function Get_DownLoadFileList_Type(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadFileList_Type
            ' Example: Get_DownLoadFileList_Type(5, 10, 20, 2) sends the three selection values
            ' first and then 2 as DownLoadType.
            Return MyBase.Channel.Get_DownLoadFileList_Type(SeihinID, BukakariNen, BukakariTuki, DownLoadType)
        End Function
        
        ''' <summary>
        ''' Begin form with four operation arguments, more than any other operation here, followed
        ''' by callback and asyncState.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadFileList_Type(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadFileList_Type
            Return MyBase.Channel.BeginGet_DownLoadFileList_Type(SeihinID, BukakariNen, BukakariTuki, DownLoadType, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadFileList_Type(ByVal result As System.IAsyncResult) As DownLoadFile() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadFileList_Type
            Return MyBase.Channel.EndGet_DownLoadFileList_Type(result)
        End Function
        
        ''' <summary>
        ''' Indices 0 to 3 must match the four-element array packed in
        ''' Get_DownLoadFileList_TypeAsync.
        ''' </summary>
        Private Function OnBeginGet_DownLoadFileList_Type(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim BukakariNen As Integer = CType(inValues(1),Integer)
            Dim BukakariTuki As Integer = CType(inValues(2),Integer)
            ' DownLoadType is read last, from index 3. The array must therefore have four
            ' elements, or this line throws IndexOutOfRangeException.
            Dim DownLoadType As Integer = CType(inValues(3),Integer)
            Return Me.BeginGet_DownLoadFileList_Type(SeihinID, BukakariNen, BukakariTuki, DownLoadType, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadFileList_Type(ByVal result As System.IAsyncResult) As Object()
            Dim retVal() As DownLoadFile = Me.EndGet_DownLoadFileList_Type(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadFileList_TypeCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadFileList_TypeCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadFileList_TypeCompleted(Me, New Get_DownLoadFileList_TypeCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwarding overload with four Integers, in the same order as the blocking
        ''' Get_DownLoadFileList_Type.
        ''' </summary>
        Public Overloads Sub Get_DownLoadFileList_TypeAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer)
            Me.Get_DownLoadFileList_TypeAsync(SeihinID, BukakariNen, BukakariTuki, DownLoadType, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadFileList_TypeAsync(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadFileList_TypeDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadFileList_TypeDelegate = AddressOf Me.OnBeginGet_DownLoadFileList_Type
            End If
            If (Me.onEndGet_DownLoadFileList_TypeDelegate Is Nothing) Then
                Me.onEndGet_DownLoadFileList_TypeDelegate = AddressOf Me.OnEndGet_DownLoadFileList_Type
            End If
            If (Me.onGet_DownLoadFileList_TypeCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadFileList_TypeCompletedDelegate = AddressOf Me.OnGet_DownLoadFileList_TypeCompleted
            End If
            ' DownLoadType is appended last, at index 3, after the three selection values.
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadFileList_TypeDelegate, New Object() {SeihinID, BukakariNen, BukakariTuki, DownLoadType}, Me.onEndGet_DownLoadFileList_TypeDelegate, Me.onGet_DownLoadFileList_TypeCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Get_ListTest is called without parentheses, which VB allows for a parameterless member.
        ''' The String array reaches the caller as received, with no check for Nothing or empty.
        ''' </summary>
        Public Function Get_ListTest() As String() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_ListTest
            Return MyBase.Channel.Get_ListTest
        End Function
        
        ''' <summary>
        ''' Only callback and asyncState are passed, because the operation itself has no parameters.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_ListTest(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_ListTest
            Return MyBase.Channel.BeginGet_ListTest(callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_ListTest(ByVal result As System.IAsyncResult) As String() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_ListTest
            Return MyBase.Channel.EndGet_ListTest(result)
        End Function
        
        ''' <summary>
        ''' inValues is Nothing for this operation and is not indexed, which is why
        ''' Get_ListTestAsync may pass Nothing.
        ''' </summary>
        Private Function OnBeginGet_ListTest(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginGet_ListTest(callback, asyncState)
        End Function
        
        Private Function OnEndGet_ListTest(ByVal result As System.IAsyncResult) As Object()
            ' An empty String array and a Nothing reply both end up in Results(0). The completion
            ' handler has to tell them apart itself.
            Dim retVal() As String = Me.EndGet_ListTest(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_ListTestCompleted(ByVal state As Object)
            If (Not (Me.Get_ListTestCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_ListTestCompleted(Me, New Get_ListTestCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Calls the userState overload with Nothing, so a completion started from this form cannot
        ''' be identified in the handler.
        ''' </summary>
        Public Overloads Sub Get_ListTestAsync()
            Me.Get_ListTestAsync(Nothing)
        End Sub
        
        Public Overloads Sub Get_ListTestAsync(ByVal userState As Object)
            If (Me.onBeginGet_ListTestDelegate Is Nothing) Then
                Me.onBeginGet_ListTestDelegate = AddressOf Me.OnBeginGet_ListTest
            End If
            If (Me.onEndGet_ListTestDelegate Is Nothing) Then
                Me.onEndGet_ListTestDelegate = AddressOf Me.OnEndGet_ListTest
            End If
            If (Me.onGet_ListTestCompletedDelegate Is Nothing) Then
                Me.onGet_ListTestCompletedDelegate = AddressOf Me.OnGet_ListTestCompleted
            End If
            ' Passes Nothing for the argument array because OnBeginGet_ListTest never reads it. If
            ' a parameter is ever added, it must be packed here and unpacked there at the same
            ' index.
            MyBase.InvokeAsync(Me.onBeginGet_ListTestDelegate, Nothing, Me.onEndGet_ListTestDelegate, Me.onGet_ListTestCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Returns a plain Integer from HaspID. A failed lookup at the service shows up either as
        ''' the Integer it chooses to send or as an exception, never as Nothing.
        ''' </summary>
        Public Function Get_CyumonID_ByHaspID(ByVal HaspID As Integer) As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_CyumonID_ByHaspID
            Return MyBase.Channel.Get_CyumonID_ByHaspID(HaspID)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_CyumonID_ByHaspID(ByVal HaspID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_CyumonID_ByHaspID
            Return MyBase.Channel.BeginGet_CyumonID_ByHaspID(HaspID, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_CyumonID_ByHaspID(ByVal result As System.IAsyncResult) As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_CyumonID_ByHaspID
            Return MyBase.Channel.EndGet_CyumonID_ByHaspID(result)
        End Function
        
        Private Function OnBeginGet_CyumonID_ByHaspID(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Example: Get_CyumonID_ByHaspIDAsync(7) packs {7}. This line unboxes it back to 7,
            ' and BeginGet_CyumonID_ByHaspID sends it.
            Dim HaspID As Integer = CType(inValues(0),Integer)
            Return Me.BeginGet_CyumonID_ByHaspID(HaspID, callback, asyncState)
        End Function
        
        Private Function OnEndGet_CyumonID_ByHaspID(ByVal result As System.IAsyncResult) As Object()
            ' The Integer is boxed into Object(), so Results(0) holds a boxed Integer. The array
            ' itself is Nothing only when the call failed.
            Dim retVal As Integer = Me.EndGet_CyumonID_ByHaspID(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_CyumonID_ByHaspIDCompleted(ByVal state As Object)
            ' A handler of Get_CyumonID_ByHaspIDCompleted should read the Integer only when Error
            ' is Nothing, because Results is Nothing after a failed call and holds no number to
            ' unbox.
            If (Not (Me.Get_CyumonID_ByHaspIDCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_CyumonID_ByHaspIDCompleted(Me, New Get_CyumonID_ByHaspIDCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_CyumonID_ByHaspIDAsync(ByVal HaspID As Integer)
            Me.Get_CyumonID_ByHaspIDAsync(HaspID, Nothing)
        End Sub
        
        Public Overloads Sub Get_CyumonID_ByHaspIDAsync(ByVal HaspID As Integer, ByVal userState As Object)
            If (Me.onBeginGet_CyumonID_ByHaspIDDelegate Is Nothing) Then
                Me.onBeginGet_CyumonID_ByHaspIDDelegate = AddressOf Me.OnBeginGet_CyumonID_ByHaspID
            End If
            If (Me.onEndGet_CyumonID_ByHaspIDDelegate Is Nothing) Then
                Me.onEndGet_CyumonID_ByHaspIDDelegate = AddressOf Me.OnEndGet_CyumonID_ByHaspID
            End If
            If (Me.onGet_CyumonID_ByHaspIDCompletedDelegate Is Nothing) Then
                Me.onGet_CyumonID_ByHaspIDCompletedDelegate = AddressOf Me.OnGet_CyumonID_ByHaspIDCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGet_CyumonID_ByHaspIDDelegate, New Object() {HaspID}, Me.onEndGet_CyumonID_ByHaspIDDelegate, Me.onGet_CyumonID_ByHaspIDCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Returns one DownLoadProtectFile object rather than an array. It is passed through as
        ''' received, so a Nothing reply reaches the caller as Nothing.
        ''' </summary>
        Public Function Get_DownLoadProtectFile_forClient(ByVal SeihinID As Integer) As DownLoadProtectFile Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_DownLoadProtectFile_forClient
            Return MyBase.Channel.Get_DownLoadProtectFile_forClient(SeihinID)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_DownLoadProtectFile_forClient(ByVal SeihinID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_DownLoadProtectFile_forClient
            Return MyBase.Channel.BeginGet_DownLoadProtectFile_forClient(SeihinID, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_DownLoadProtectFile_forClient(ByVal result As System.IAsyncResult) As DownLoadProtectFile Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_DownLoadProtectFile_forClient
            Return MyBase.Channel.EndGet_DownLoadProtectFile_forClient(result)
        End Function
        
        Private Function OnBeginGet_DownLoadProtectFile_forClient(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same single SeihinID slot as OnBeginGet_DownLoadFileList_forClient; both
            ' operations take one Integer and nothing else.
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Return Me.BeginGet_DownLoadProtectFile_forClient(SeihinID, callback, asyncState)
        End Function
        
        Private Function OnEndGet_DownLoadProtectFile_forClient(ByVal result As System.IAsyncResult) As Object()
            ' The single object is wrapped in a one-element array, just as array results are.
            ' Handlers therefore read Results(0) the same way for both result shapes.
            Dim retVal As DownLoadProtectFile = Me.EndGet_DownLoadProtectFile_forClient(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_DownLoadProtectFile_forClientCompleted(ByVal state As Object)
            If (Not (Me.Get_DownLoadProtectFile_forClientCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_DownLoadProtectFile_forClientCompleted(Me, New Get_DownLoadProtectFile_forClientCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_DownLoadProtectFile_forClientAsync(ByVal SeihinID As Integer)
            Me.Get_DownLoadProtectFile_forClientAsync(SeihinID, Nothing)
        End Sub
        
        Public Overloads Sub Get_DownLoadProtectFile_forClientAsync(ByVal SeihinID As Integer, ByVal userState As Object)
            If (Me.onBeginGet_DownLoadProtectFile_forClientDelegate Is Nothing) Then
                Me.onBeginGet_DownLoadProtectFile_forClientDelegate = AddressOf Me.OnBeginGet_DownLoadProtectFile_forClient
            End If
            If (Me.onEndGet_DownLoadProtectFile_forClientDelegate Is Nothing) Then
                Me.onEndGet_DownLoadProtectFile_forClientDelegate = AddressOf Me.OnEndGet_DownLoadProtectFile_forClient
            End If
            If (Me.onGet_DownLoadProtectFile_forClientCompletedDelegate Is Nothing) Then
                Me.onGet_DownLoadProtectFile_forClientCompletedDelegate = AddressOf Me.OnGet_DownLoadProtectFile_forClientCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGet_DownLoadProtectFile_forClientDelegate, New Object() {SeihinID}, Me.onEndGet_DownLoadProtectFile_forClientDelegate, Me.onGet_DownLoadProtectFile_forClientCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a ProtectIDList array exactly as received.
        ''' </summary>
        Public Function Get_ProtectIDs_forCD() As ProtectIDList() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Get_ProtectIDs_forCD
            Return MyBase.Channel.Get_ProtectIDs_forCD
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGet_ProtectIDs_forCD(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGet_ProtectIDs_forCD
            Return MyBase.Channel.BeginGet_ProtectIDs_forCD(callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGet_ProtectIDs_forCD(ByVal result As System.IAsyncResult) As ProtectIDList() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGet_ProtectIDs_forCD
            Return MyBase.Channel.EndGet_ProtectIDs_forCD(result)
        End Function
        
        ''' <summary>
        ''' inValues is Nothing here and is not read, matching the Nothing passed from
        ''' Get_ProtectIDs_forCDAsync.
        ''' </summary>
        Private Function OnBeginGet_ProtectIDs_forCD(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginGet_ProtectIDs_forCD(callback, asyncState)
        End Function
        
        Private Function OnEndGet_ProtectIDs_forCD(ByVal result As System.IAsyncResult) As Object()
            ' The ProtectIDList array is stored whole in Results(0). Its length says nothing about
            ' success; only Error reports a failed call.
            Dim retVal() As ProtectIDList = Me.EndGet_ProtectIDs_forCD(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGet_ProtectIDs_forCDCompleted(ByVal state As Object)
            If (Not (Me.Get_ProtectIDs_forCDCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Get_ProtectIDs_forCDCompleted(Me, New Get_ProtectIDs_forCDCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Get_ProtectIDs_forCDAsync()
            Me.Get_ProtectIDs_forCDAsync(Nothing)
        End Sub
        
        Public Overloads Sub Get_ProtectIDs_forCDAsync(ByVal userState As Object)
            If (Me.onBeginGet_ProtectIDs_forCDDelegate Is Nothing) Then
                Me.onBeginGet_ProtectIDs_forCDDelegate = AddressOf Me.OnBeginGet_ProtectIDs_forCD
            End If
            If (Me.onEndGet_ProtectIDs_forCDDelegate Is Nothing) Then
                Me.onEndGet_ProtectIDs_forCDDelegate = AddressOf Me.OnEndGet_ProtectIDs_forCD
            End If
            If (Me.onGet_ProtectIDs_forCDCompletedDelegate Is Nothing) Then
                Me.onGet_ProtectIDs_forCDCompletedDelegate = AddressOf Me.OnGet_ProtectIDs_forCDCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGet_ProtectIDs_forCDDelegate, Nothing, Me.onEndGet_ProtectIDs_forCDDelegate, Me.onGet_ProtectIDs_forCDCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' rootUrl is forwarded unchanged, and the Integer reply is returned without
        ''' interpretation.
        ''' </summary>
        Public Function Update_T_DownloadServerFileInfo(ByVal rootUrl As String) As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Update_T_DownloadServerFileInfo
            Return MyBase.Channel.Update_T_DownloadServerFileInfo(rootUrl)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginUpdate_T_DownloadServerFileInfo(ByVal rootUrl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginUpdate_T_DownloadServerFileInfo
            ' rootUrl is the only operation argument. callback and asyncState belong to the
            ' IAsyncResult pattern and are not sent to the service.
            Return MyBase.Channel.BeginUpdate_T_DownloadServerFileInfo(rootUrl, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndUpdate_T_DownloadServerFileInfo(ByVal result As System.IAsyncResult) As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndUpdate_T_DownloadServerFileInfo
            Return MyBase.Channel.EndUpdate_T_DownloadServerFileInfo(result)
        End Function
        
        Private Function OnBeginUpdate_T_DownloadServerFileInfo(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Example: packing {Nothing} gives a Nothing rootUrl here. CType leaves a Nothing
            ' String as Nothing, so the service receives it unchanged.
            Dim rootUrl As String = CType(inValues(0),String)
            Return Me.BeginUpdate_T_DownloadServerFileInfo(rootUrl, callback, asyncState)
        End Function
        
        Private Function OnEndUpdate_T_DownloadServerFileInfo(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As Integer = Me.EndUpdate_T_DownloadServerFileInfo(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnUpdate_T_DownloadServerFileInfoCompleted(ByVal state As Object)
            If (Not (Me.Update_T_DownloadServerFileInfoCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Update_T_DownloadServerFileInfoCompleted(Me, New Update_T_DownloadServerFileInfoCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Update_T_DownloadServerFileInfoAsync(ByVal rootUrl As String)
            Me.Update_T_DownloadServerFileInfoAsync(rootUrl, Nothing)
        End Sub
        
        Public Overloads Sub Update_T_DownloadServerFileInfoAsync(ByVal rootUrl As String, ByVal userState As Object)
            If (Me.onBeginUpdate_T_DownloadServerFileInfoDelegate Is Nothing) Then
                Me.onBeginUpdate_T_DownloadServerFileInfoDelegate = AddressOf Me.OnBeginUpdate_T_DownloadServerFileInfo
            End If
            If (Me.onEndUpdate_T_DownloadServerFileInfoDelegate Is Nothing) Then
                Me.onEndUpdate_T_DownloadServerFileInfoDelegate = AddressOf Me.OnEndUpdate_T_DownloadServerFileInfo
            End If
            If (Me.onUpdate_T_DownloadServerFileInfoCompletedDelegate Is Nothing) Then
                Me.onUpdate_T_DownloadServerFileInfoCompletedDelegate = AddressOf Me.OnUpdate_T_DownloadServerFileInfoCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginUpdate_T_DownloadServerFileInfoDelegate, New Object() {rootUrl}, Me.onEndUpdate_T_DownloadServerFileInfoDelegate, Me.onUpdate_T_DownloadServerFileInfoCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' The Boolean reply is passed through. False is an ordinary reply, distinct from a failed
        ''' call, which throws instead.
        ''' </summary>
        Public Function VersionNotification(ByVal SeihinID As Integer, ByVal version As String) As Boolean Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.VersionNotification
            ' Example: VersionNotification(5, v) sends 5 and the string v untouched. This side
            ' neither parses nor compares the version text.
            Return MyBase.Channel.VersionNotification(SeihinID, version)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginVersionNotification(ByVal SeihinID As Integer, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginVersionNotification
            Return MyBase.Channel.BeginVersionNotification(SeihinID, version, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndVersionNotification(ByVal result As System.IAsyncResult) As Boolean Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndVersionNotification
            Return MyBase.Channel.EndVersionNotification(result)
        End Function
        
        Private Function OnBeginVersionNotification(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The two slots hold different types, an Integer at index 0 and a String at index 1,
            ' so each needs its own conversion. A Nothing version stays Nothing.
            Dim SeihinID As Integer = CType(inValues(0),Integer)
            Dim version As String = CType(inValues(1),String)
            Return Me.BeginVersionNotification(SeihinID, version, callback, asyncState)
        End Function
        
        Private Function OnEndVersionNotification(ByVal result As System.IAsyncResult) As Object()
            ' False boxes to a Boolean in Results(0), not to Nothing. After a successful call a
            ' handler can therefore always unbox a value.
            Dim retVal As Boolean = Me.EndVersionNotification(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnVersionNotificationCompleted(ByVal state As Object)
            If (Not (Me.VersionNotificationCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent VersionNotificationCompleted(Me, New VersionNotificationCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub VersionNotificationAsync(ByVal SeihinID As Integer, ByVal version As String)
            Me.VersionNotificationAsync(SeihinID, version, Nothing)
        End Sub
        
        Public Overloads Sub VersionNotificationAsync(ByVal SeihinID As Integer, ByVal version As String, ByVal userState As Object)
            If (Me.onBeginVersionNotificationDelegate Is Nothing) Then
                Me.onBeginVersionNotificationDelegate = AddressOf Me.OnBeginVersionNotification
            End If
            If (Me.onEndVersionNotificationDelegate Is Nothing) Then
                Me.onEndVersionNotificationDelegate = AddressOf Me.OnEndVersionNotification
            End If
            If (Me.onVersionNotificationCompletedDelegate Is Nothing) Then
                Me.onVersionNotificationCompletedDelegate = AddressOf Me.OnVersionNotificationCompleted
            End If
            ' SeihinID at index 0 is an Integer and version at index 1 is a String. The mixed
            ' types make the order matter for the casts in OnBeginVersionNotification.
            MyBase.InvokeAsync(Me.onBeginVersionNotificationDelegate, New Object() {SeihinID, version}, Me.onEndVersionNotificationDelegate, Me.onVersionNotificationCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' VerCheckCount and DeleteOldVerFileFlag are forwarded unchanged. Zero or negative counts
        ''' are not rejected on this side and reach the service as given.
        ''' </summary>
        Public Function Update_T_DownloadServerFileInfoWithVerCheck(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean) As KoshinFileResult() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.Update_T_DownloadServerFileInfoWithVerCheck
            ' Example: Update_T_DownloadServerFileInfoWithVerCheck(url, 3, True) sends the three
            ' values in that order. It returns the KoshinFileResult array that the service built.
            Return MyBase.Channel.Update_T_DownloadServerFileInfoWithVerCheck(rootUrl, VerCheckCount, DeleteOldVerFileFlag)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginUpdate_T_DownloadServerFileInfoWithVerCheck
            Return MyBase.Channel.BeginUpdate_T_DownloadServerFileInfoWithVerCheck(rootUrl, VerCheckCount, DeleteOldVerFileFlag, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal result As System.IAsyncResult) As KoshinFileResult() Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndUpdate_T_DownloadServerFileInfoWithVerCheck
            Return MyBase.Channel.EndUpdate_T_DownloadServerFileInfoWithVerCheck(result)
        End Function
        
        Private Function OnBeginUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim rootUrl As String = CType(inValues(0),String)
            Dim VerCheckCount As Integer = CType(inValues(1),Integer)
            ' The Boolean at index 2 is unboxed after the String at index 0 and the Integer at
            ' index 1; these three types must line up with the array in the Async method.
            Dim DeleteOldVerFileFlag As Boolean = CType(inValues(2),Boolean)
            Return Me.BeginUpdate_T_DownloadServerFileInfoWithVerCheck(rootUrl, VerCheckCount, DeleteOldVerFileFlag, callback, asyncState)
        End Function
        
        Private Function OnEndUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal result As System.IAsyncResult) As Object()
            ' The KoshinFileResult array is stored whole at index 0. The number of entries is
            ' whatever the service returned.
            Dim retVal() As KoshinFileResult = Me.EndUpdate_T_DownloadServerFileInfoWithVerCheck(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnUpdate_T_DownloadServerFileInfoWithVerCheckCompleted(ByVal state As Object)
            If (Not (Me.Update_T_DownloadServerFileInfoWithVerCheckCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent Update_T_DownloadServerFileInfoWithVerCheckCompleted(Me, New Update_T_DownloadServerFileInfoWithVerCheckCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub Update_T_DownloadServerFileInfoWithVerCheckAsync(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean)
            Me.Update_T_DownloadServerFileInfoWithVerCheckAsync(rootUrl, VerCheckCount, DeleteOldVerFileFlag, Nothing)
        End Sub
        
        Public Overloads Sub Update_T_DownloadServerFileInfoWithVerCheckAsync(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean, ByVal userState As Object)
            If (Me.onBeginUpdate_T_DownloadServerFileInfoWithVerCheckDelegate Is Nothing) Then
                Me.onBeginUpdate_T_DownloadServerFileInfoWithVerCheckDelegate = AddressOf Me.OnBeginUpdate_T_DownloadServerFileInfoWithVerCheck
            End If
            If (Me.onEndUpdate_T_DownloadServerFileInfoWithVerCheckDelegate Is Nothing) Then
                Me.onEndUpdate_T_DownloadServerFileInfoWithVerCheckDelegate = AddressOf Me.OnEndUpdate_T_DownloadServerFileInfoWithVerCheck
            End If
            If (Me.onUpdate_T_DownloadServerFileInfoWithVerCheckCompletedDelegate Is Nothing) Then
                Me.onUpdate_T_DownloadServerFileInfoWithVerCheckCompletedDelegate = AddressOf Me.OnUpdate_T_DownloadServerFileInfoWithVerCheckCompleted
            End If
            ' Example: packing {url, 3, True} is read back by
            ' OnBeginUpdate_T_DownloadServerFileInfoWithVerCheck as rootUrl url, VerCheckCount 3
            ' and DeleteOldVerFileFlag True.
            MyBase.InvokeAsync(Me.onBeginUpdate_T_DownloadServerFileInfoWithVerCheckDelegate, New Object() {rootUrl, VerCheckCount, DeleteOldVerFileFlag}, Me.onEndUpdate_T_DownloadServerFileInfoWithVerCheckDelegate, Me.onUpdate_T_DownloadServerFileInfoWithVerCheckCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Differs from GetProtectInfoByKoyukey only by the extra blnLicenseUsed argument sent with
        ''' the key. UserKoyukey is not checked for Nothing or empty before sending.
        ''' </summary>
        Public Function GetProtectInfoByKoyukeyWithLicenseUsed(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetProtectInfoByKoyukeyWithLicenseUsed
            ' Example: GetProtectInfoByKoyukeyWithLicenseUsed(k, False) still calls this operation
            ' with the flag cleared. It is not the same call as GetProtectInfoByKoyukey(k).
            Return MyBase.Channel.GetProtectInfoByKoyukeyWithLicenseUsed(UserKoyukey, blnLicenseUsed)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetProtectInfoByKoyukeyWithLicenseUsed(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetProtectInfoByKoyukeyWithLicenseUsed
            Return MyBase.Channel.BeginGetProtectInfoByKoyukeyWithLicenseUsed(UserKoyukey, blnLicenseUsed, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetProtectInfoByKoyukeyWithLicenseUsed(ByVal result As System.IAsyncResult) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetProtectInfoByKoyukeyWithLicenseUsed
            Return MyBase.Channel.EndGetProtectInfoByKoyukeyWithLicenseUsed(result)
        End Function
        
        Private Function OnBeginGetProtectInfoByKoyukeyWithLicenseUsed(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A String at index 0 and a Boolean at index 1. This is the same slot pattern as the
            ' ShinkiCDMode operations, but with a String key in the first slot.
            Dim UserKoyukey As String = CType(inValues(0),String)
            Dim blnLicenseUsed As Boolean = CType(inValues(1),Boolean)
            Return Me.BeginGetProtectInfoByKoyukeyWithLicenseUsed(UserKoyukey, blnLicenseUsed, callback, asyncState)
        End Function
        
        Private Function OnEndGetProtectInfoByKoyukeyWithLicenseUsed(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As ProtectInfo = Me.EndGetProtectInfoByKoyukeyWithLicenseUsed(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetProtectInfoByKoyukeyWithLicenseUsedCompleted(ByVal state As Object)
            If (Not (Me.GetProtectInfoByKoyukeyWithLicenseUsedCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent GetProtectInfoByKoyukeyWithLicenseUsedCompleted(Me, New GetProtectInfoByKoyukeyWithLicenseUsedCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetProtectInfoByKoyukeyWithLicenseUsedAsync(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean)
            Me.GetProtectInfoByKoyukeyWithLicenseUsedAsync(UserKoyukey, blnLicenseUsed, Nothing)
        End Sub
        
        Public Overloads Sub GetProtectInfoByKoyukeyWithLicenseUsedAsync(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean, ByVal userState As Object)
            If (Me.onBeginGetProtectInfoByKoyukeyWithLicenseUsedDelegate Is Nothing) Then
                Me.onBeginGetProtectInfoByKoyukeyWithLicenseUsedDelegate = AddressOf Me.OnBeginGetProtectInfoByKoyukeyWithLicenseUsed
            End If
            If (Me.onEndGetProtectInfoByKoyukeyWithLicenseUsedDelegate Is Nothing) Then
                Me.onEndGetProtectInfoByKoyukeyWithLicenseUsedDelegate = AddressOf Me.OnEndGetProtectInfoByKoyukeyWithLicenseUsed
            End If
            If (Me.onGetProtectInfoByKoyukeyWithLicenseUsedCompletedDelegate Is Nothing) Then
                Me.onGetProtectInfoByKoyukeyWithLicenseUsedCompletedDelegate = AddressOf Me.OnGetProtectInfoByKoyukeyWithLicenseUsedCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGetProtectInfoByKoyukeyWithLicenseUsedDelegate, New Object() {UserKoyukey, blnLicenseUsed}, Me.onEndGetProtectInfoByKoyukeyWithLicenseUsedDelegate, Me.onGetProtectInfoByKoyukeyWithLicenseUsedCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' UserKoyukey is the only argument. The ProtectInfo reply is handed back as received,
        ''' including Nothing.
        ''' </summary>
        Public Function GetProtectInfoByKoyukey(ByVal UserKoyukey As String) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.GetProtectInfoByKoyukey
            Return MyBase.Channel.GetProtectInfoByKoyukey(UserKoyukey)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginGetProtectInfoByKoyukey(ByVal UserKoyukey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginGetProtectInfoByKoyukey
            Return MyBase.Channel.BeginGetProtectInfoByKoyukey(UserKoyukey, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndGetProtectInfoByKoyukey(ByVal result As System.IAsyncResult) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndGetProtectInfoByKoyukey
            Return MyBase.Channel.EndGetProtectInfoByKoyukey(result)
        End Function
        
        Private Function OnBeginGetProtectInfoByKoyukey(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Example: packing {k} yields UserKoyukey k. An empty string stays empty and Nothing
            ' stays Nothing, so neither is stopped here.
            Dim UserKoyukey As String = CType(inValues(0),String)
            Return Me.BeginGetProtectInfoByKoyukey(UserKoyukey, callback, asyncState)
        End Function
        
        Private Function OnEndGetProtectInfoByKoyukey(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As ProtectInfo = Me.EndGetProtectInfoByKoyukey(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnGetProtectInfoByKoyukeyCompleted(ByVal state As Object)
            If (Not (Me.GetProtectInfoByKoyukeyCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent GetProtectInfoByKoyukeyCompleted(Me, New GetProtectInfoByKoyukeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub GetProtectInfoByKoyukeyAsync(ByVal UserKoyukey As String)
            Me.GetProtectInfoByKoyukeyAsync(UserKoyukey, Nothing)
        End Sub
        
        Public Overloads Sub GetProtectInfoByKoyukeyAsync(ByVal UserKoyukey As String, ByVal userState As Object)
            If (Me.onBeginGetProtectInfoByKoyukeyDelegate Is Nothing) Then
                Me.onBeginGetProtectInfoByKoyukeyDelegate = AddressOf Me.OnBeginGetProtectInfoByKoyukey
            End If
            If (Me.onEndGetProtectInfoByKoyukeyDelegate Is Nothing) Then
                Me.onEndGetProtectInfoByKoyukeyDelegate = AddressOf Me.OnEndGetProtectInfoByKoyukey
            End If
            If (Me.onGetProtectInfoByKoyukeyCompletedDelegate Is Nothing) Then
                Me.onGetProtectInfoByKoyukeyCompletedDelegate = AddressOf Me.OnGetProtectInfoByKoyukeyCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginGetProtectInfoByKoyukeyDelegate, New Object() {UserKoyukey}, Me.onEndGetProtectInfoByKoyukeyDelegate, Me.onGetProtectInfoByKoyukeyCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Account and Password travel as plain String arguments alongside the key. How they are
        ''' protected on the wire depends on the binding chosen when the client was built.
        ''' </summary>
        Public Function TourokuKoyukey(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.TourokuKoyukey
            ' Example: TourokuKoyukey(k, a, p) sends three Strings in exactly this order. All
            ' three are String, so a call written as (k, p, a) also compiles and sends each value
            ' in the other's role.
            Return MyBase.Channel.TourokuKoyukey(UserKoyukey, Account, Password)
        End Function
        
        ''' <summary>
        ''' Begin form sending the key, account and password in the same order as the blocking
        ''' TourokuKoyukey, followed by callback and asyncState.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginTourokuKoyukey(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginTourokuKoyukey
            Return MyBase.Channel.BeginTourokuKoyukey(UserKoyukey, Account, Password, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndTourokuKoyukey(ByVal result As System.IAsyncResult) As ProtectInfo Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndTourokuKoyukey
            Return MyBase.Channel.EndTourokuKoyukey(result)
        End Function
        
        Private Function OnBeginTourokuKoyukey(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim UserKoyukey As String = CType(inValues(0),String)
            Dim Account As String = CType(inValues(1),String)
            ' Password is cast out of index 2. Account sits at index 1 with the same String type,
            ' so swapping them in the array would not fail any cast.
            Dim Password As String = CType(inValues(2),String)
            Return Me.BeginTourokuKoyukey(UserKoyukey, Account, Password, callback, asyncState)
        End Function
        
        Private Function OnEndTourokuKoyukey(ByVal result As System.IAsyncResult) As Object()
            ' The ProtectInfo reply goes into Results(0) as received. This class keeps no field
            ' holding it after the completion is posted.
            Dim retVal As ProtectInfo = Me.EndTourokuKoyukey(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnTourokuKoyukeyCompleted(ByVal state As Object)
            If (Not (Me.TourokuKoyukeyCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent TourokuKoyukeyCompleted(Me, New TourokuKoyukeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub TourokuKoyukeyAsync(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String)
            Me.TourokuKoyukeyAsync(UserKoyukey, Account, Password, Nothing)
        End Sub
        
        Public Overloads Sub TourokuKoyukeyAsync(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String, ByVal userState As Object)
            If (Me.onBeginTourokuKoyukeyDelegate Is Nothing) Then
                Me.onBeginTourokuKoyukeyDelegate = AddressOf Me.OnBeginTourokuKoyukey
            End If
            If (Me.onEndTourokuKoyukeyDelegate Is Nothing) Then
                Me.onEndTourokuKoyukeyDelegate = AddressOf Me.OnEndTourokuKoyukey
            End If
            If (Me.onTourokuKoyukeyCompletedDelegate Is Nothing) Then
                Me.onTourokuKoyukeyCompletedDelegate = AddressOf Me.OnTourokuKoyukeyCompleted
            End If
            ' The key, account and password are packed at indices 0, 1 and 2, in step with
            ' OnBeginTourokuKoyukey.
            MyBase.InvokeAsync(Me.onBeginTourokuKoyukeyDelegate, New Object() {UserKoyukey, Account, Password}, Me.onEndTourokuKoyukeyDelegate, Me.onTourokuKoyukeyCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' The return type is Nullable(Of Boolean), so there are three outcomes: True, False, or no
        ''' value. Test HasValue before reading Value, because Value throws on an empty Nullable. A
        ''' failed call does not produce the empty case; it throws instead.
        ''' </summary>
        Public Function ReleaseProtectByKoyukey(ByVal UserKoyukey As String) As System.Nullable(Of Boolean) Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.ReleaseProtectByKoyukey
            Return MyBase.Channel.ReleaseProtectByKoyukey(UserKoyukey)
        End Function
        
        ''' <summary>
        ''' Begin form for the release call. The outcome, including the case of a Nullable with no
        ''' value, is known only after EndReleaseProtectByKoyukey.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginReleaseProtectByKoyukey(ByVal UserKoyukey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginReleaseProtectByKoyukey
            Return MyBase.Channel.BeginReleaseProtectByKoyukey(UserKoyukey, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Use EndReleaseProtectByKoyukey to collect the Nullable(Of Boolean); an empty value it
        ''' returns is a real reply, not a sign that the call failed.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndReleaseProtectByKoyukey(ByVal result As System.IAsyncResult) As System.Nullable(Of Boolean) Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndReleaseProtectByKoyukey
            Return MyBase.Channel.EndReleaseProtectByKoyukey(result)
        End Function
        
        Private Function OnBeginReleaseProtectByKoyukey(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim UserKoyukey As String = CType(inValues(0),String)
            Return Me.BeginReleaseProtectByKoyukey(UserKoyukey, callback, asyncState)
        End Function
        
        Private Function OnEndReleaseProtectByKoyukey(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As System.Nullable(Of Boolean) = Me.EndReleaseProtectByKoyukey(result)
            ' A Nullable(Of Boolean) with no value boxes to Nothing, and one with a value boxes to
            ' a plain Boolean. Results(0) is therefore either Nothing or a boxed Boolean, never a
            ' boxed Nullable. Code reading it must cast with that in mind.
            Return New Object() {retVal}
        End Function
        
        Private Sub OnReleaseProtectByKoyukeyCompleted(ByVal state As Object)
            If (Not (Me.ReleaseProtectByKoyukeyCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent ReleaseProtectByKoyukeyCompleted(Me, New ReleaseProtectByKoyukeyCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub ReleaseProtectByKoyukeyAsync(ByVal UserKoyukey As String)
            Me.ReleaseProtectByKoyukeyAsync(UserKoyukey, Nothing)
        End Sub
        
        Public Overloads Sub ReleaseProtectByKoyukeyAsync(ByVal UserKoyukey As String, ByVal userState As Object)
            If (Me.onBeginReleaseProtectByKoyukeyDelegate Is Nothing) Then
                Me.onBeginReleaseProtectByKoyukeyDelegate = AddressOf Me.OnBeginReleaseProtectByKoyukey
            End If
            If (Me.onEndReleaseProtectByKoyukeyDelegate Is Nothing) Then
                Me.onEndReleaseProtectByKoyukeyDelegate = AddressOf Me.OnEndReleaseProtectByKoyukey
            End If
            If (Me.onReleaseProtectByKoyukeyCompletedDelegate Is Nothing) Then
                Me.onReleaseProtectByKoyukeyCompletedDelegate = AddressOf Me.OnReleaseProtectByKoyukeyCompleted
            End If
            MyBase.InvokeAsync(Me.onBeginReleaseProtectByKoyukeyDelegate, New Object() {UserKoyukey}, Me.onEndReleaseProtectByKoyukeyDelegate, Me.onReleaseProtectByKoyukeyCompletedDelegate, userState)
        End Sub
        
        ''' <summary>
        ''' Returns the service's Integer code unchanged. No meaning is assigned to the codes in
        ''' this class.
        ''' </summary>
        Public Function CheckCloudLicenseOnline() As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.CheckCloudLicenseOnline
            Return MyBase.Channel.CheckCloudLicenseOnline
        End Function
        
        ''' <summary>
        ''' Takes only callback and asyncState. The IAsyncResult returned here is what
        ''' EndCheckCloudLicenseOnline must receive.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginCheckCloudLicenseOnline(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.BeginCheckCloudLicenseOnline
            Return MyBase.Channel.BeginCheckCloudLicenseOnline(callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndCheckCloudLicenseOnline(ByVal result As System.IAsyncResult) As Integer Implements FenleTra.CloudLicense.ServiceReference_Cloud.IService1.EndCheckCloudLicenseOnline
            Return MyBase.Channel.EndCheckCloudLicenseOnline(result)
        End Function
        
        Private Function OnBeginCheckCloudLicenseOnline(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Ignores inValues, so a Nothing argument array is accepted.
            Return Me.BeginCheckCloudLicenseOnline(callback, asyncState)
        End Function
        
        Private Function OnEndCheckCloudLicenseOnline(ByVal result As System.IAsyncResult) As Object()
            ' Example: a reply of 0 is stored as a boxed 0 in Results(0), while a failed call
            ' leaves Results Nothing. A handler that checks Error first cannot mistake a failure
            ' for code 0.
            Dim retVal As Integer = Me.EndCheckCloudLicenseOnline(result)
            Return New Object() {retVal}
        End Function
        
        Private Sub OnCheckCloudLicenseOnlineCompleted(ByVal state As Object)
            ' Like every completion method here, this reads the event's hidden backing field
            ' directly, which VB allows only inside the class that declares the event.
            If (Not (Me.CheckCloudLicenseOnlineCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of IService1).InvokeAsyncCompletedEventArgs)
                RaiseEvent CheckCloudLicenseOnlineCompleted(Me, New CheckCloudLicenseOnlineCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub CheckCloudLicenseOnlineAsync()
            Me.CheckCloudLicenseOnlineAsync(Nothing)
        End Sub
        
        Public Overloads Sub CheckCloudLicenseOnlineAsync(ByVal userState As Object)
            If (Me.onBeginCheckCloudLicenseOnlineDelegate Is Nothing) Then
                Me.onBeginCheckCloudLicenseOnlineDelegate = AddressOf Me.OnBeginCheckCloudLicenseOnline
            End If
            If (Me.onEndCheckCloudLicenseOnlineDelegate Is Nothing) Then
                Me.onEndCheckCloudLicenseOnlineDelegate = AddressOf Me.OnEndCheckCloudLicenseOnline
            End If
            If (Me.onCheckCloudLicenseOnlineCompletedDelegate Is Nothing) Then
                Me.onCheckCloudLicenseOnlineCompletedDelegate = AddressOf Me.OnCheckCloudLicenseOnlineCompleted
            End If
            ' Passes Nothing for arguments because the operation takes none.
            MyBase.InvokeAsync(Me.onBeginCheckCloudLicenseOnlineDelegate, Nothing, Me.onEndCheckCloudLicenseOnlineDelegate, Me.onCheckCloudLicenseOnlineCompletedDelegate, userState)
        End Sub
        
    End Class
    
End Namespace
