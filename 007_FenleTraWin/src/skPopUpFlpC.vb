Imports System.Runtime.InteropServices
Imports FenleTra

''' <summary>
''' skPopUpFlpC
''' </summary>
<ComClass(skPopUpFlpC.ClassId, skPopUpFlpC.InterfaceId, skPopUpFlpC.EventsId)> _
Public Class skPopUpFlpC

    ''' <summary>
    ''' Single wrapped window, and every member delegates to it.
    ''' </summary>
    Private skPopUp As skPopUpFlp

    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "cecb1c16-a18b-4260-9b74-eb34fa4b882f"
    Public Const InterfaceId As String = "c569d597-34f6-490a-90ad-921b2f70c222"
    Public Const EventsId As String = "5f5f0659-ce1a-4897-bc86-895edbe0c405"

    ' A creatable COM class must have a 
    ' Public Sub New() 
    ' With no parameters, otherwise, the class 
    ' will not be registered in the COM registry and 
    ' cannot be created via CreateObject.
    Public Sub New()
        MyBase.New()

        ' Created here so the properties work before setInit is called.
        skPopUp = New skPopUpFlp


    End Sub


    'プロパティ
    Public Property Cancel() As Integer

        Get

            Return skPopUp.Cancel

        End Get
        Set(ByVal Value As Integer)

            skPopUp.Cancel = Value

        End Set

    End Property

    '結果を取得するインデックスプロパティ
    Public Property intListindex() As Integer
        Get
            ' Assigning to the property name sets the return value.
            intListindex = skPopUp.intListindex
        End Get
        Set(ByVal Value As Integer)
            skPopUp.intListindex = Value
        End Set
    End Property

    '結果を取得するインデックスプロパティ
    Public Property strListText() As String
        Get
            strListText = skPopUp.strListText
        End Get
        Set(ByVal Value As String)
            skPopUp.strListText = Value
        End Set
    End Property
    Public Property PicKakudai() As Boolean
        Get
            Return skPopUp.PicKakudai
        End Get
        Set(ByVal value As Boolean)
            skPopUp.PicKakudai = value
        End Set
    End Property


    '初期設定
    Sub setInit()
        ' Only setInit, setShowDialog and setShow replace a disposed window. The other members
        ' act on the current instance as it is.
        If skPopUp.IsDisposed Then
            skPopUp = New skPopUpFlp
        End If
        skPopUp.setInit()
    End Sub

    '表示(ShowDialog)
    Function setShowDialog(ByRef strmojiretu As String) As String
        If skPopUp.IsDisposed Then
            skPopUp = New skPopUpFlp
        End If
        ' Returns the same variable passed ByRef, so the caller gets whatever it holds after
        ' the window call.
        skPopUp.setShowDialog(strmojiretu)
        Return strmojiretu
    End Function

    '表示(Show)
    Function setShow(ByRef strMojiretu As String) As String
        If skPopUp.IsDisposed Then
            skPopUp = New skPopUpFlp
        End If
        skPopUp.setShow(strMojiretu)
        Return strMojiretu


    End Function
    '表示切替え
    Public Sub setVisible(ByVal bln As Boolean)
        skPopUp.setVisible(bln)
    End Sub
    '表示情報取得
    Public Sub getVisible(ByRef bln As Boolean)
        ' The result comes back through the ByRef argument, not a return value.
        skPopUp.getVisible(bln)

    End Sub
    'ｵﾌﾞｼﾞｪｸﾄ消去
    Public Sub setDispose()

        ' After this, setInit, setShowDialog or setShow creates a fresh window.
        skPopUp.Dispose()
    End Sub
    'フォームロケーション
    Public Sub setLocate(ByVal intLeft As Integer, ByVal intTop As Integer)
        skPopUp.setLocate(intLeft, intTop)

    End Sub
    'フォームロケーション取得
    Public Sub getLocate(ByRef intLeft As Integer, ByRef intTop As Integer, ByRef intWidth As Integer, ByRef intHeight As Integer)
        ' All four values come back through the ByRef arguments.
        skPopUp.getLocate(intLeft, intTop, intWidth, intHeight)


    End Sub
    'フォームサイズ
    Public Sub setSize(ByVal intWidth As Integer, ByVal intHeight As Integer)
        skPopUp.setSize(intWidth, intHeight)

    End Sub
    'フォームボーダー
    Public Sub setFormBorderStyle(ByVal int As System.Int32)

        skPopUp.setFormBorderStyle(int)


    End Sub
    '文字列設定
    Public Sub setMojiretu(ByVal strMojiretu As String)
        skPopUp.setMojiretu(strMojiretu)
    End Sub


End Class
