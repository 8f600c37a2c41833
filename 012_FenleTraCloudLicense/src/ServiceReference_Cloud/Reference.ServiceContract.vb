' Declares the client-side WCF contract the program calls to reach a remote SOAP service, plus one
' data-contract enum that the service's entity objects carry. Each operation appears three times:
' a blocking method, and a Begin/End pair that WCF folds into the same wire operation because the
' pair repeats the blocking method's Action and ReplyAction. A caller either uses the blocking
' method, or calls Begin, keeps the IAsyncResult it returns, and passes it to the matching End to
' get the reply or the service's fault. A channel or client proxy built on IService1 does the
' messaging, and the interface itself holds no state. Option Strict forces every narrowing
' conversion of the Integer, Boolean, Nullable and array results to be written out in calling
' code.
Option Strict On
Option Explicit On


Namespace FenleTra.CloudLicense.ServiceReference_Cloud
    
    ''' <summary>
    ''' ConfigurationName is the value a client endpoint in the application configuration must give
    ''' as its contract to be matched to this interface; renaming it without changing that
    ''' configuration leaves the contract with no endpoint, so building a channel for it fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceReference_Cloud.IService1")>  _
    Public Interface IService1
        
        ''' <summary>
        ''' Action is the header WCF writes on the request and the service dispatches on, and
        ''' ReplyAction is the one it expects on the response; both must match the service's values
        ''' character for character, or the request never reaches the GetData implementation and
        ''' comes back as a fault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse")>  _
        Function GetData(ByVal value As Integer) As String
        
        ''' <summary>
        ''' AsyncPattern:=true marks this as the start half of an asynchronous GetData. It repeats
        ''' GetData's Action so both map to one message exchange, and callback and asyncState stay
        ''' on the client and are never sent. The IAsyncResult it returns is the only handle for
        ''' collecting the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetData", ReplyAction:="http://tempuri.org/IService1/GetDataResponse", AsyncPattern:=true)>  _
        Function BeginGetData(ByVal value As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' End methods take no OperationContract attribute: WCF pairs EndGetData with BeginGetData
        ''' by name, so renaming one half alone stops the contract from loading. It blocks until the
        ''' reply arrives, then returns the string or throws the fault or communication error raised
        ''' during the call.
        ''' </summary>
        Function EndGetData(ByVal result As System.IAsyncResult) As String
        
        ''' <summary>
        ''' Uses the same three-method layout as GetData, with the CompositeType data contract as
        ''' both argument and result, so the same pairing rules hold.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse")>  _
        Function GetDataUsingDataContract(ByVal composite As CompositeType) As CompositeType
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDataUsingDataContract", ReplyAction:="http://tempuri.org/IService1/GetDataUsingDataContractResponse", AsyncPattern:=true)>  _
        Function BeginGetDataUsingDataContract(ByVal composite As CompositeType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Must receive the IAsyncResult from BeginGetDataUsingDataContract; a result from a
        ''' different Begin call belongs to a different operation.
        ''' </summary>
        Function EndGetDataUsingDataContract(ByVal result As System.IAsyncResult) As CompositeType
        
        ''' <summary>
        ''' Sends three Integer keys and returns an array of T_項目別ファイル構成情報. If the service sends a
        ''' null array, the reply deserializes as Nothing rather than as an empty array, so test for
        ''' both before indexing or looping.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetT_項目別ファイル構成情報", ReplyAction:="http://tempuri.org/IService1/GetT_項目別ファイル構成情報Response")>  _
        Function GetT_項目別ファイル構成情報(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As T_項目別ファイル構成情報()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetT_項目別ファイル構成情報", ReplyAction:="http://tempuri.org/IService1/GetT_項目別ファイル構成情報Response", AsyncPattern:=true)>  _
        Function BeginGetT_項目別ファイル構成情報(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGetT_項目別ファイル構成情報(ByVal result As System.IAsyncResult) As T_項目別ファイル構成情報()
        
        ''' <summary>
        ''' Takes the same three Integer keys as GetT_項目別ファイル構成情報, but the reply carries only a
        ''' String array, so the same Nothing check applies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetT_FileList", ReplyAction:="http://tempuri.org/IService1/GetT_FileListResponse")>  _
        Function GetT_FileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As String()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetT_FileList", ReplyAction:="http://tempuri.org/IService1/GetT_FileListResponse", AsyncPattern:=true)>  _
        Function BeginGetT_FileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGetT_FileList(ByVal result As System.IAsyncResult) As String()
        
        ''' <summary>
        ''' strUri travels as plain text and the contract applies no parsing or validation to it, so
        ''' any form the service expects has to be built by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDownloadServerFileInfo", ReplyAction:="http://tempuri.org/IService1/GetDownloadServerFileInfoResponse")>  _
        Function GetDownloadServerFileInfo(ByVal strUri As String) As T_ファイル情報()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetDownloadServerFileInfo", ReplyAction:="http://tempuri.org/IService1/GetDownloadServerFileInfoResponse", AsyncPattern:=true)>  _
        Function BeginGetDownloadServerFileInfo(ByVal strUri As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGetDownloadServerFileInfo(ByVal result As System.IAsyncResult) As T_ファイル情報()
        
        ''' <summary>
        ''' Sends a URI and a String array and gets back a Dictionary(Of String, String), which
        ''' travels as a list of key/value pairs and is rebuilt into a dictionary on the client when
        ''' the reply is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_FilePath", ReplyAction:="http://tempuri.org/IService1/Update_T_FilePathResponse")>  _
        Function Update_T_FilePath(ByVal strUri As String, ByVal strFilenameArray() As String) As System.Collections.Generic.Dictionary(Of String, String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_FilePath", ReplyAction:="http://tempuri.org/IService1/Update_T_FilePathResponse", AsyncPattern:=true)>  _
        Function BeginUpdate_T_FilePath(ByVal strUri As String, ByVal strFilenameArray() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndUpdate_T_FilePath(ByVal result As System.IAsyncResult) As System.Collections.Generic.Dictionary(Of String, String)
        
        ''' <summary>
        ''' The six Get_DownLoadFileList operations all return DownLoadFile arrays and differ only
        ''' in the keys they send: this one and forCD send the same three Integers, forClient sends
        ''' SeihinID alone, ShinkiCDMode adds a Boolean to SeihinID, ByCyumonID pairs CyumonID with
        ''' that Boolean, and Type adds DownLoadType to the three Integers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileListResponse")>  _
        Function Get_DownLoadFileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileListResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Returns the same DownLoadFile array type as the blocking Get_DownLoadFileList, so code
        ''' can move between the blocking and Begin/End forms without changing how it reads the
        ''' result.
        ''' </summary>
        Function EndGet_DownLoadFileList(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        ''' <summary>
        ''' SeihinID is the only key sent here; no year or month style Integers accompany it, unlike
        ''' the plain list operation above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forClient", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forClientResponse")>  _
        Function Get_DownLoadFileList_forClient(ByVal SeihinID As Integer) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forClient", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forClientResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList_forClient(ByVal SeihinID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadFileList_forClient(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forCDResponse")>  _
        Function Get_DownLoadFileList_forCD(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forCDResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList_forCD(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadFileList_forCD(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        ''' <summary>
        ''' ShinkiCDMode is a Boolean sent with SeihinID. Each of the two values is a separate
        ''' request, and the contract says nothing about how the service treats them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD_ShinkiCDMode", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD_ShinkiCDModeResponse")>  _
        Function Get_DownLoadFileList_forCD_ShinkiCDMode(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD_ShinkiCDMode", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_forCD_ShinkiCDModeResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal SeihinID As Integer, ByVal ShinkiCDMode As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadFileList_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        ''' <summary>
        ''' The ReplyAction is split across two source lines with &amp; _; the pieces join into one
        ''' constant, so the header sent on the wire still ends in Response like every other
        ''' operation's.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeRespons"& _ 
            "e")>  _
        Function Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_ByCyumonID_forCD_ShinkiCDModeRespons"& _ 
            "e", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal CyumonID As Integer, ByVal ShinkiCDMode As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadFileList_ByCyumonID_forCD_ShinkiCDMode(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        ''' <summary>
        ''' DownLoadType is a plain Integer rather than an enum, so the contract does not restrict
        ''' which values can be sent; any check on it happens on the service side.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_Type", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_TypeResponse")>  _
        Function Get_DownLoadFileList_Type(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer) As DownLoadFile()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadFileList_Type", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadFileList_TypeResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadFileList_Type(ByVal SeihinID As Integer, ByVal BukakariNen As Integer, ByVal BukakariTuki As Integer, ByVal DownLoadType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadFileList_Type(ByVal result As System.IAsyncResult) As DownLoadFile()
        
        ''' <summary>
        ''' Takes no arguments, so its Begin form carries only callback and asyncState.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_ListTest", ReplyAction:="http://tempuri.org/IService1/Get_ListTestResponse")>  _
        Function Get_ListTest() As String()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_ListTest", ReplyAction:="http://tempuri.org/IService1/Get_ListTestResponse", AsyncPattern:=true)>  _
        Function BeginGet_ListTest(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_ListTest(ByVal result As System.IAsyncResult) As String()
        
        ''' <summary>
        ''' Returns a non-nullable Integer, so the reply cannot express "not found" as Nothing;
        ''' whatever value the service uses for that case reaches the caller as an ordinary number.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_CyumonID_ByHaspID", ReplyAction:="http://tempuri.org/IService1/Get_CyumonID_ByHaspIDResponse")>  _
        Function Get_CyumonID_ByHaspID(ByVal HaspID As Integer) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_CyumonID_ByHaspID", ReplyAction:="http://tempuri.org/IService1/Get_CyumonID_ByHaspIDResponse", AsyncPattern:=true)>  _
        Function BeginGet_CyumonID_ByHaspID(ByVal HaspID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_CyumonID_ByHaspID(ByVal result As System.IAsyncResult) As Integer
        
        ''' <summary>
        ''' Returns one DownLoadProtectFile object rather than an array. It can arrive as Nothing if
        ''' the service sends a null, so check it before reading its members.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadProtectFile_forClient", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadProtectFile_forClientResponse")>  _
        Function Get_DownLoadProtectFile_forClient(ByVal SeihinID As Integer) As DownLoadProtectFile
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_DownLoadProtectFile_forClient", ReplyAction:="http://tempuri.org/IService1/Get_DownLoadProtectFile_forClientResponse", AsyncPattern:=true)>  _
        Function BeginGet_DownLoadProtectFile_forClient(ByVal SeihinID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_DownLoadProtectFile_forClient(ByVal result As System.IAsyncResult) As DownLoadProtectFile
        
        ''' <summary>
        ''' Sends nothing and returns a ProtectIDList array, the only list result here that needs no
        ''' key from the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_ProtectIDs_forCD", ReplyAction:="http://tempuri.org/IService1/Get_ProtectIDs_forCDResponse")>  _
        Function Get_ProtectIDs_forCD() As ProtectIDList()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Get_ProtectIDs_forCD", ReplyAction:="http://tempuri.org/IService1/Get_ProtectIDs_forCDResponse", AsyncPattern:=true)>  _
        Function BeginGet_ProtectIDs_forCD(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGet_ProtectIDs_forCD(ByVal result As System.IAsyncResult) As ProtectIDList()
        
        ''' <summary>
        ''' rootUrl is sent as text, and the Integer reply is passed through unchanged; the contract
        ''' itself gives that number no fixed meaning.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfo", ReplyAction:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoResponse")>  _
        Function Update_T_DownloadServerFileInfo(ByVal rootUrl As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfo", ReplyAction:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoResponse", AsyncPattern:=true)>  _
        Function BeginUpdate_T_DownloadServerFileInfo(ByVal rootUrl As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndUpdate_T_DownloadServerFileInfo(ByVal result As System.IAsyncResult) As Integer
        
        ''' <summary>
        ''' The version string is sent as given with SeihinID, and the Boolean reply is the only
        ''' result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/VersionNotification", ReplyAction:="http://tempuri.org/IService1/VersionNotificationResponse")>  _
        Function VersionNotification(ByVal SeihinID As Integer, ByVal version As String) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/VersionNotification", ReplyAction:="http://tempuri.org/IService1/VersionNotificationResponse", AsyncPattern:=true)>  _
        Function BeginVersionNotification(ByVal SeihinID As Integer, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndVersionNotification(ByVal result As System.IAsyncResult) As Boolean
        
        ''' <summary>
        ''' Takes the same rootUrl as Update_T_DownloadServerFileInfo, adds VerCheckCount and
        ''' DeleteOldVerFileFlag, and returns a KoshinFileResult array instead of a single Integer.
        ''' Each operation has its own Action, so changing one does not affect the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoWithVerCheck", ReplyAction:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoWithVerCheckResponse")>  _
        Function Update_T_DownloadServerFileInfoWithVerCheck(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean) As KoshinFileResult()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoWithVerCheck", ReplyAction:="http://tempuri.org/IService1/Update_T_DownloadServerFileInfoWithVerCheckResponse", AsyncPattern:=true)>  _
        Function BeginUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal rootUrl As String, ByVal VerCheckCount As Integer, ByVal DeleteOldVerFileFlag As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndUpdate_T_DownloadServerFileInfoWithVerCheck(ByVal result As System.IAsyncResult) As KoshinFileResult()
        
        ''' <summary>
        ''' Shares the ProtectInfo result with GetProtectInfoByKoyukey and adds blnLicenseUsed as a
        ''' second argument. Each has its own Action, so the service dispatches them as separate
        ''' operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyWithLicenseUsed", ReplyAction:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyWithLicenseUsedResponse")>  _
        Function GetProtectInfoByKoyukeyWithLicenseUsed(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean) As ProtectInfo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyWithLicenseUsed", ReplyAction:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyWithLicenseUsedResponse", AsyncPattern:=true)>  _
        Function BeginGetProtectInfoByKoyukeyWithLicenseUsed(ByVal UserKoyukey As String, ByVal blnLicenseUsed As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGetProtectInfoByKoyukeyWithLicenseUsed(ByVal result As System.IAsyncResult) As ProtectInfo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetProtectInfoByKoyukey", ReplyAction:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyResponse")>  _
        Function GetProtectInfoByKoyukey(ByVal UserKoyukey As String) As ProtectInfo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/GetProtectInfoByKoyukey", ReplyAction:="http://tempuri.org/IService1/GetProtectInfoByKoyukeyResponse", AsyncPattern:=true)>  _
        Function BeginGetProtectInfoByKoyukey(ByVal UserKoyukey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndGetProtectInfoByKoyukey(ByVal result As System.IAsyncResult) As ProtectInfo
        
        ''' <summary>
        ''' Account and Password go into the request body as ordinary string parameters next to
        ''' UserKoyukey, and the reply is the same ProtectInfo type that the two lookups return.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/TourokuKoyukey", ReplyAction:="http://tempuri.org/IService1/TourokuKoyukeyResponse")>  _
        Function TourokuKoyukey(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String) As ProtectInfo
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/TourokuKoyukey", ReplyAction:="http://tempuri.org/IService1/TourokuKoyukeyResponse", AsyncPattern:=true)>  _
        Function BeginTourokuKoyukey(ByVal UserKoyukey As String, ByVal Account As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndTourokuKoyukey(ByVal result As System.IAsyncResult) As ProtectInfo
        
        ''' <summary>
        ''' Nullable(Of Boolean) gives three outcomes: True, False or Nothing.
        ''' EndReleaseProtectByKoyukey returns the same type, so callers must test HasValue before
        ''' reading Value, or a Nothing reply throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/ReleaseProtectByKoyukey", ReplyAction:="http://tempuri.org/IService1/ReleaseProtectByKoyukeyResponse")>  _
        Function ReleaseProtectByKoyukey(ByVal UserKoyukey As String) As Nullable(Of Boolean)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/ReleaseProtectByKoyukey", ReplyAction:="http://tempuri.org/IService1/ReleaseProtectByKoyukeyResponse", AsyncPattern:=true)>  _
        Function BeginReleaseProtectByKoyukey(ByVal UserKoyukey As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndReleaseProtectByKoyukey(ByVal result As System.IAsyncResult) As Nullable(Of Boolean)
        
        ''' <summary>
        ''' Sends no arguments and returns an Integer. A call that cannot reach the service throws
        ''' instead of returning, so the Integer only ever describes a reply that arrived.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/CheckCloudLicenseOnline", ReplyAction:="http://tempuri.org/IService1/CheckCloudLicenseOnlineResponse")>  _
        Function CheckCloudLicenseOnline() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IService1/CheckCloudLicenseOnline", ReplyAction:="http://tempuri.org/IService1/CheckCloudLicenseOnlineResponse", AsyncPattern:=true)>  _
        Function BeginCheckCloudLicenseOnline(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        Function EndCheckCloudLicenseOnline(ByVal result As System.IAsyncResult) As Integer
        
    End Interface
    
    ''' <summary>
    ''' Name and Namespace must equal the service's data-contract name and namespace, or ObjectState
    ''' values inside received objects will not deserialize into this enum. FlagsAttribute lets
    ''' members be combined.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObjectState", [Namespace]:="http"& _ 
        "://schemas.datacontract.org/2004/07/H2MasterDataEntities"),  _
     System.FlagsAttribute()>  _
    Public Enum ObjectState As Integer
        
        ''' <summary>
        ''' Values are distinct powers of two, so each state occupies one bit and combinations are
        ''' sums: Added Or Modified is 2 + 4 = 6. No member is 0, so a default-initialized
        ''' ObjectState matches no named value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Unchanged = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Added = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Modified = 4
        
        ''' <summary>
        ''' Deleted is the highest bit, so all four members together give 1 + 2 + 4 + 8 = 15; test a
        ''' single state with And, for example (state And ObjectState.Deleted) =
        ''' ObjectState.Deleted.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Deleted = 8
    End Enum
    
End Namespace
