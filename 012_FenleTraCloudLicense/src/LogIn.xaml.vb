Imports System.ServiceModel
Imports System.Windows
Imports System.Windows.Input

Namespace FenleTra.CloudLicense
Partial Public Class LogIn
    Inherits System.Windows.Window

    ''' <summary>
    ''' One shared command instance serves every LogIn window; each window attaches its own handlers
    ''' in LogIn_Loaded, so Executed and CanExecute always act on the window whose button raised the
    ''' command.
    ''' </summary>
    Public Shared UserLoginCommand As New RoutedCommand()

    ''' <summary>
    ''' Written only after a successful registration in UserToroku. It stays Nothing if the window
    ''' is closed any other way, so callers should read CloudProtect only after the dialog returns
    ''' True.
    ''' </summary>
    Private _cloudlicense_ProtectInfo As ServiceReference_Cloud.ProtectInfo
    ''' <summary>
    ''' Holds the exact key sent to the service, including its timestamp suffix. It follows the same
    ''' rule as the ProtectInfo field: it is set only on success.
    ''' </summary>
    Private _Koyukey As String

    ''' <summary>
    ''' Marks a close that was requested by a login action, as opposed to the title bar or any other
    ''' close. The Closing handler validates only when this is True and resets it to False on every
    ''' failed check, so a later plain close is not treated as a login.
    ''' </summary>
    Private _LoginClose As Boolean

    Public ReadOnly Property CloudProtect() As ServiceReference_Cloud.ProtectInfo
        Get
            Return _cloudlicense_ProtectInfo
        End Get
    End Property

    Public ReadOnly Property UserKoyukey() As String
        Get
            Return _Koyukey
        End Get

    End Property

    ''' <summary>
    ''' Takes the same path as the command handler: it flags the close as a login and lets
    ''' LogIn_Closing decide whether the window really closes.
    ''' </summary>
    Private Sub Button_LogIn_Click(sender As Object, e As RoutedEventArgs)
        _LoginClose = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: account, then password, then service registration. The network
    ''' call is reached only when both fields are non-blank. Setting e.Cancel keeps the window open
    ''' for another attempt. A close that is not a login skips all checks and leaves DialogResult
    ''' unset.
    ''' </summary>
    Private Sub LogIn_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If _LoginClose Then
            If String.IsNullOrWhiteSpace(Me.TextBox_Account.Text) Then
                MessageBox.Show("アカウントを入力してください。")
                _LoginClose = False
                e.Cancel = True
            ElseIf String.IsNullOrWhiteSpace(Me.TextBox_Password.Text) Then
                MessageBox.Show("パスワードを入力してください。")
                _LoginClose = False
                e.Cancel = True
            ElseIf UserToroku() = False Then
                _LoginClose = False
                e.Cancel = True
            End If
        End If

        ' Reached with True only when all three checks passed. WPF allows DialogResult to be set
        ' only on a window shown with ShowDialog, so this window is expected to be opened modally.
        If _LoginClose Then Me.DialogResult = True

    End Sub


    ''' <summary>
    ''' Any exception raised while closing, including from the Closing handler, is shown in a
    ''' message box instead of propagating into the command system.
    ''' </summary>
    Private Sub UserLoginCommandExecute(sender As Object, e As ExecutedRoutedEventArgs)

        ' The flag is set before Close so that the synchronous Closing handler sees it as a login
        ' request.
        Try

            _LoginClose = True
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Full service address that UserToroku reads when it is called. The constructor replaces it,
    ''' and EndPointBaseAddress can replace it again at any time before the login runs.
    ''' </summary>
    Private _strendpointaddress As String = "http://localhost:56004/Service1.svc"

    ''' <summary>
    ''' Base addresses without the service file name; the constructor appends "Service1.svc" to
    ''' them.
    ''' </summary>
    Private _strendpointaddressBase_EvriVex As String = "http://licensehost.example/H2MasterDataService/"
    Private _strendpointaddressBase_local As String = "http://localhost:56004/"

    Private strendpointname As String = "BasicHttpBinding_IService1"

    Private _endpoint As System.ServiceModel.Description.ServiceEndpoint

    ''' <summary>
    ''' Despite its name, this property gets and sets the complete service address including the
    ''' file name. The value is passed unchanged to the client factory on the next login attempt.
    ''' </summary>
    Public Property EndPointBaseAddress() As String
        Get
            Return _strendpointaddress
        End Get
        Set(value As String)
            _strendpointaddress = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a per-attempt key, creates a service client for the current address and registers the
    ''' key with the entered account and password. A ProtectID of 0 in the reply means failure.
    ''' Every error is reported through a message box and returns False, so this never throws to
    ''' LogIn_Closing. True is returned only after both result fields are stored.
    ''' </summary>
    Private Function UserToroku() As Boolean
        Try

            Dim strKoyuKey As String = PCUserLicence.getKoyuKey
            ' A blank key stops the attempt before the service is contacted; the exception is
            ' caught by the outer handler, which shows its message and returns False.
            If String.IsNullOrWhiteSpace(strKoyuKey) Then Throw New ArgumentException("固有キーの生成に失敗しました。")
            ' Appends a 14-digit local timestamp so that repeated logins from the same machine
            ' send different keys. The resolution is one second, so two attempts within the same
            ' second send identical keys.
            strKoyuKey = strKoyuKey & DateTime.Now.ToString("yyyyMMddHHmmss")
            Dim cln As ServiceReference_Cloud.Service1Client
            Try
                cln = CreaterCloudLicenseWCFService.CreateCloudLicenseService1Client(_strendpointaddress)
            Catch ex As Exception
                ' Rethrowing keeps the original exception, which the outer catch then shows as a
                ' message with a False result.
                Throw
            End Try

            ' Account and password are sent exactly as typed. Whitespace-only values were rejected
            ' earlier, but leading and trailing spaces are kept. If the reply is Nothing, the next
            ' line raises NullReferenceException, which the outer catch handles.
            Dim li As ServiceReference_Cloud.ProtectInfo = cln.TourokuKoyukey(strKoyuKey, Me.TextBox_Account.Text, Me.TextBox_Password.Text)

            ' The service's own error text is preferred; the generic message is used only when
            ' that text is blank.
            If li.ProtectID = 0 Then

                If String.IsNullOrWhiteSpace(li.ErrorMessage) Then
                    MessageBox.Show("登録に失敗しました。")
                Else
                    MessageBox.Show(li.ErrorMessage)
                End If
                Return False
            End If

            ' Both public results are written together and only on this success path.
            _Koyukey = strKoyuKey
            _cloudlicense_ProtectInfo = li

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
        Return True
    End Function

    Public Sub New()
        InitializeComponent()
        ' The second assignment replaces the first, so the address in effect after construction is
        ' the local base plus "Service1.svc".
        _strendpointaddress = _strendpointaddressBase_EvriVex & "Service1.svc"
        _strendpointaddress = _strendpointaddressBase_local & "Service1.svc"

    End Sub


    ''' <summary>
    ''' Mirrors the blank-field checks in LogIn_Closing, so the bound login button stays disabled
    ''' until both fields contain non-whitespace text. WPF re-queries this on input changes. The
    ''' service call is not made here; registration failures surface only in LogIn_Closing.
    ''' </summary>
    Private Sub CanUserLoginExecute(sender As Object, e As CanExecuteRoutedEventArgs)
        Try
            If String.IsNullOrWhiteSpace(Me.TextBox_Account.Text) Then
                e.CanExecute = False
            ElseIf String.IsNullOrWhiteSpace(Me.TextBox_Password.Text) Then
                e.CanExecute = False
            Else
                e.CanExecute = True
            End If

        Catch ex As Exception
            e.CanExecute = False
        End Try
    End Sub


    Private Sub LogIn_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' The binding is added when the window loads, so the command handlers are tied to this
        ' instance's text boxes.
        Dim b As CommandBinding = New CommandBinding(UserLoginCommand, AddressOf UserLoginCommandExecute, AddressOf CanUserLoginExecute)
        Me.CommandBindings.Add(b)

        ' Assigning the command after the binding exists lets the button's enabled state follow
        ' CanUserLoginExecute immediately.
        Me.Button_LogIn.Command = UserLoginCommand

    End Sub
End Class
End Namespace

Namespace FenleTra.CloudLicense.ServiceReference_Cloud
    <System.Runtime.Serialization.DataContractAttribute(Name:="CompositeType", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
    Partial Public Class CompositeType
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds members that arrive in the data contract but are not declared here, so they
        ''' survive a round trip. It is marked NonSerialized so that binary serialization, enabled
        ''' by the Serializable attribute, leaves it out.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when the field is absent from older
        ''' data; it then keeps its default of False or Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private BoolValueField As Boolean

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private StringValueField As String

        '''<summary>
        '''Gets or sets the extension data.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' The property, not the field, is the contract member. Its setter raises PropertyChanged
        ''' only when the value actually differs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property BoolValue() As Boolean
            Get
                Return Me.BoolValueField
            End Get
            Set(ByVal value As Boolean)
                ' Boolean.Equals compares values, so assigning the current value raises no event.
                If (Me.BoolValueField.Equals(value) <> True) Then
                    Me.BoolValueField = value
                    Me.RaisePropertyChanged("BoolValue")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property StringValue() As String
            Get
                Return Me.StringValueField
            End Get
            Set(ByVal value As String)
                ' Strings are compared by reference: assigning a different instance with the same
                ' text still raises PropertyChanged, while Nothing to Nothing does not.
                If (Object.ReferenceEquals(Me.StringValueField, value) <> True) Then
                    Me.StringValueField = value
                    Me.RaisePropertyChanged("StringValue")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so no null check is needed
        ''' before notifying.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="T_項目別ファイル構成情報", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataEntities", IsReference:=True), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
    Partial Public Class T_項目別ファイル構成情報
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The class contract is marked IsReference, so an instance reached twice in one object
        ''' graph is serialized once and referenced afterwards. This field stores unknown incoming
        ''' members, as in CompositeType.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' Every backing field is OptionalField, so binary deserialization tolerates any of them
        ''' being absent and leaves defaults (0, Nothing or an empty Nullable).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private CDField As Integer

        ''' <summary>
        ''' The tracker is compared by reference in its setter, so only assigning a different object
        ''' raises a change notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ChangeTrackerField As ObjectChangeTracker

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private GyoField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private IDField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private KomokuIDField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private コピー先パスField As String

        ''' <summary>
        ''' The Nullable field distinguishes "no size" from a size of 0; both are carried through
        ''' serialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private サイズField As System.Nullable(Of Integer)

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ファイル名Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private リンク元固定パスField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private リンク元変動パスField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private リンク元変動社内パスField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 備考Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 分類Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 区分Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 社内備考Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 終了年月日Field As System.Nullable(Of Date)

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 製品区分Field As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private 開始年月日Field As System.Nullable(Of Date)

        '''<summary>
        '''Gets or sets the extension data.
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property CD() As Integer
            Get
                Return Me.CDField
            End Get
            Set(ByVal value As Integer)
                ' Integer Equals compares values, so setting CD to its current value raises
                ' nothing.
                If (Me.CDField.Equals(value) <> True) Then
                    Me.CDField = value
                    Me.RaisePropertyChanged("CD")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ChangeTracker() As ObjectChangeTracker
            Get
                Return Me.ChangeTrackerField
            End Get
            Set(ByVal value As ObjectChangeTracker)
                ' Reference comparison: replacing the tracker with a separate but equivalent
                ' object still notifies.
                If (Object.ReferenceEquals(Me.ChangeTrackerField, value) <> True) Then
                    Me.ChangeTrackerField = value
                    Me.RaisePropertyChanged("ChangeTracker")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Gyo() As Integer
            Get
                Return Me.GyoField
            End Get
            Set(ByVal value As Integer)
                If (Me.GyoField.Equals(value) <> True) Then
                    Me.GyoField = value
                    Me.RaisePropertyChanged("Gyo")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set(ByVal value As Integer)
                If (Me.IDField.Equals(value) <> True) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property KomokuID() As String
            Get
                Return Me.KomokuIDField
            End Get
            Set(ByVal value As String)
                ' Same reference rule as every string property in this class: equal text in a new
                ' instance counts as a change.
                If (Object.ReferenceEquals(Me.KomokuIDField, value) <> True) Then
                    Me.KomokuIDField = value
                    Me.RaisePropertyChanged("KomokuID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property コピー先パス() As String
            Get
                Return Me.コピー先パスField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.コピー先パスField, value) <> True) Then
                    Me.コピー先パスField = value
                    Me.RaisePropertyChanged("コピー先パス")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property サイズ() As System.Nullable(Of Integer)
            Get
                Return Me.サイズField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                ' Nullable.Equals treats two empty values as equal and an empty value as different
                ' from any value. For example, going from Nothing to 0 raises "サイズ", but going
                ' from Nothing to Nothing does not.
                If (Me.サイズField.Equals(value) <> True) Then
                    Me.サイズField = value
                    Me.RaisePropertyChanged("サイズ")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ファイル名() As String
            Get
                Return Me.ファイル名Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ファイル名Field, value) <> True) Then
                    Me.ファイル名Field = value
                    Me.RaisePropertyChanged("ファイル名")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property リンク元固定パス() As String
            Get
                Return Me.リンク元固定パスField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.リンク元固定パスField, value) <> True) Then
                    Me.リンク元固定パスField = value
                    Me.RaisePropertyChanged("リンク元固定パス")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property リンク元変動パス() As String
            Get
                Return Me.リンク元変動パスField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.リンク元変動パスField, value) <> True) Then
                    Me.リンク元変動パスField = value
                    Me.RaisePropertyChanged("リンク元変動パス")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property リンク元変動社内パス() As String
            Get
                Return Me.リンク元変動社内パスField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.リンク元変動社内パスField, value) <> True) Then
                    Me.リンク元変動社内パスField = value
                    Me.RaisePropertyChanged("リンク元変動社内パス")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 備考() As String
            Get
                Return Me.備考Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.備考Field, value) <> True) Then
                    Me.備考Field = value
                    Me.RaisePropertyChanged("備考")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 分類() As String
            Get
                Return Me.分類Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.分類Field, value) <> True) Then
                    Me.分類Field = value
                    Me.RaisePropertyChanged("分類")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 区分() As String
            Get
                Return Me.区分Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.区分Field, value) <> True) Then
                    Me.区分Field = value
                    Me.RaisePropertyChanged("区分")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 社内備考() As String
            Get
                Return Me.社内備考Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.社内備考Field, value) <> True) Then
                    Me.社内備考Field = value
                    Me.RaisePropertyChanged("社内備考")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 終了年月日() As System.Nullable(Of Date)
            Get
                Return Me.終了年月日Field
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Date comparison includes the time part, so the same day with a different time
                ' still counts as a change and notifies.
                If (Me.終了年月日Field.Equals(value) <> True) Then
                    Me.終了年月日Field = value
                    Me.RaisePropertyChanged("終了年月日")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 製品区分() As String
            Get
                Return Me.製品区分Field
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.製品区分Field, value) <> True) Then
                    Me.製品区分Field = value
                    Me.RaisePropertyChanged("製品区分")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property 開始年月日() As System.Nullable(Of Date)
            Get
                Return Me.開始年月日Field
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' Follows the same Nullable rule as 終了年月日: notification fires only on a real
                ' change in presence or value.
                If (Me.開始年月日Field.Equals(value) <> True) Then
                    Me.開始年月日Field = value
                    Me.RaisePropertyChanged("開始年月日")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Notification carries the property's declared name, including the Japanese names, so
        ''' bindings must use those exact names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
