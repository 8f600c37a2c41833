' Supplies the text for an about window, taking each value from the running assembly's metadata
' and falling back to an XML document in a resource named "aboutProvider". Most properties go
' through CalculatePropertyValue, which reads one property of an assembly attribute by reflection
' and, if that gives an empty string, runs an XPath query through GetLogicalResourceString. The
' XML document is found through ResourceXmlDocument and kept once found. Clicking a hyperlink
' opens its target in a new process.
Imports System.IO
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Data
Imports System.Xml

Public Class AboutBox

	''' <summary>
	''' Stays Nothing until the provider resource is found, so while the resource is absent every
	''' read looks it up again.
	''' </summary>
	Private xmlDoc As XmlDocument = Nothing

	Protected Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Public Sub New(parent As Window)
		Me.New()
		Me.Owner = parent
	End Sub

	Private Sub hyperlink_RequestNavigate(sender As Object, e As System.Windows.Navigation.RequestNavigateEventArgs)
		' Handled marks the navigation as consumed once the process has been started.
		If e.Uri IsNot Nothing AndAlso Not String.IsNullOrEmpty(e.Uri.OriginalString) Then
			Dim url = e.Uri.AbsoluteUri
			System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo(url))
			e.Handled = True
		End If
	End Sub

	Const propertyNameTitle = "Title"
	Const propertyNameDescription = "Description"
	Const propertyNameProduct = "Product"
	Const propertyNameCopyright = "Copyright"
	Const propertyNameCompany = "Company"
	Const xPathRoot = "ApplicationInfo/"
	Const xPathTitle = "ApplicationInfo/Title"
	Const xPathVersion = "ApplicationInfo/Version"
	Const xPathDescription = "ApplicationInfo/Description"
	Const xPathProduct = "ApplicationInfo/Product"
	Const xPathCopyright = "ApplicationInfo/Copyright"
	Const xPathCompany = "ApplicationInfo/Company"
	Const xPathLink = "ApplicationInfo/Link"
	Const xPathLinkUri = "ApplicationInfo/Link/@Uri"

	Public ReadOnly Property ProductTitle As String
		Get
			Dim value As String = Me.CalculatePropertyValue(Of AssemblyTitleAttribute)(propertyNameTitle, xPathTitle)
			' With no title, the file name without extension is used instead, e.g. a CodeBase
			' ending in "/App.exe" gives "App".
			If String.IsNullOrEmpty(value) Then
				value = System.IO.Path.GetFileNameWithoutExtension(Assembly.GetExecutingAssembly().CodeBase)
			End If

			Return value
		End Get
	End Property

	Public ReadOnly Property Version As String
		Get
			Dim value As String = String.Empty
			Dim vers As System.Version = Assembly.GetExecutingAssembly().GetName().Version
			' The assembly version wins whenever present; the XML Version node is read only when
			' it is Nothing.
			If vers IsNot Nothing Then
				value = vers.ToString()
			Else
				value = GetLogicalResourceString(xPathVersion)
			End If
			Return value
		End Get
	End Property

	Public ReadOnly Property Description As String
		Get
			Return Me.CalculatePropertyValue(Of AssemblyDescriptionAttribute)(propertyNameDescription, xPathDescription)
		End Get
	End Property

	Public ReadOnly Property Product As String
		Get
			Return Me.CalculatePropertyValue(Of AssemblyProductAttribute)(propertyNameProduct, xPathProduct)
		End Get
	End Property

	Public ReadOnly Property Copyright As String
		Get
			Return Me.CalculatePropertyValue(Of AssemblyCopyrightAttribute)(propertyNameCopyright, xPathCopyright)
		End Get
	End Property

	Public ReadOnly Property Company As String
		Get
			Return Me.CalculatePropertyValue(Of AssemblyCompanyAttribute)(propertyNameCompany, xPathCompany)
		End Get
	End Property

	Public ReadOnly Property LinkText As String
		Get
			Return GetLogicalResourceString(xPathLink)
		End Get
	End Property

	Public ReadOnly Property LinkUri As String
		Get
			Return GetLogicalResourceString(xPathLinkUri)
		End Get
	End Property


	Private Function CalculatePropertyValue(Of T)(propertyName As String, xpathQuery As String) As String
		Dim value As String = String.Empty
		Dim attributes As Object() = Assembly.GetExecutingAssembly().GetCustomAttributes(GetType(T), False)
		' Only the first attribute of type T is read, and propertyName must name a public instance
		' property on it; a non-String value becomes Nothing through TryCast.
		If attributes.Length > 0 Then
			Dim firstAttr As T = DirectCast(attributes(0), T)
			Dim propInfo As PropertyInfo = firstAttr.[GetType]().GetProperty(propertyName, BindingFlags.Instance Or BindingFlags.[Public])
			If propInfo IsNot Nothing Then
				value = TryCast(propInfo.GetValue(attributes(0), Nothing), String)
			End If
		End If

		' VB string equality treats Nothing as equal to String.Empty, so a missing attribute or a
		' Nothing value also falls through to the XML lookup.
		If value = String.Empty Then
			value = GetLogicalResourceString(xpathQuery)
		End If

		Return value
	End Function

	Protected Overridable ReadOnly Property ResourceXmlDocument As XmlDocument
		Get
			If xmlDoc Is Nothing Then
				' TryFindResource returns Nothing when no resource has this key, leaving xmlDoc
				' unset.
				Dim xdp As XmlDataProvider = TryCast(Me.TryFindResource("aboutProvider"), XmlDataProvider)
				If xdp IsNot Nothing Then
					xmlDoc = xdp.Document
				End If
			End If

			Return xmlDoc
		End Get
	End Property

	Protected Overridable Function GetLogicalResourceString(xpathQuery As String) As String
		Dim str As String = String.Empty
		Dim xmlDoc As XmlDocument = Me.ResourceXmlDocument
		If xmlDoc IsNot Nothing Then
			' The queries are relative to the document node, so they match only when the root
			' element is ApplicationInfo.
			Dim node As XmlNode = xmlDoc.SelectSingleNode(xpathQuery)
			If node IsNot Nothing Then
				' Attribute nodes give their value and elements give all descendant text, e.g.
				' "ApplicationInfo/Link/@Uri" yields the Uri attribute while
				' "ApplicationInfo/Link" yields the link's text.
				If TypeOf node Is XmlAttribute Then
					str = node.Value
				Else
					str = node.InnerText
				End If
			End If
		End If

		Return str
	End Function

End Class
