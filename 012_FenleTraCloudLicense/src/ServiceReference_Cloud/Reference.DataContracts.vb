Option Strict On
Option Explicit On

' The data contracts of the service reference. Members the client reads are declared; every other
' member the service sends is kept in ExtensionData and sent back unchanged.
Namespace FenleTra.CloudLicense.ServiceReference_Cloud

    <System.Runtime.Serialization.DataContractAttribute(Name:="ProtectInfo", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
    Partial Public Class ProtectInfo
        Implements System.Runtime.Serialization.IExtensibleDataObject

        ''' <summary>
        ''' The DataContractSerializer fills this with received members that have no property here.
        ''' Replacing or clearing it drops those values from anything sent back.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData

        ''' <summary>0 when the service refused the request.</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ProtectID As Integer

        ''' <summary>
        ''' SkCloudProtect does not read ErrorMessage or MaxLicenseCount; it exposes only ProtectID,
        ''' EncryptionKey and ProtectVersion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ErrorMessage As String

        ''' <summary>
        ''' DataMember has no Name here, so the wire name is the property name. Renaming the
        ''' property stops it matching the service's ProtectInfo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property MaxLicenseCount As Integer

        ''' <summary>
        ''' This value is exposed as SkCloudProtect.Encryption_key.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property EncryptionKey As String

        ''' <summary>
        ''' This value is exposed as Protect_Version. Those getters read ProtectInfo without a
        ''' check, so they throw until NewUserToroku has succeeded.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property ProtectVersion As Integer
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="DownLoadFile", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
    Partial Public Class DownLoadFile
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' No members are declared here, so a received DownLoadFile is carried whole in
        ''' ExtensionData.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="DownLoadProtectFile", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
    Partial Public Class DownLoadProtectFile
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' As with DownLoadFile, all received content lives in ExtensionData.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="ProtectIDList", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
    Partial Public Class ProtectIDList
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' The contract name and namespace must match the service's exactly, or deserialization
        ''' leaves the object empty.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="KoshinFileResult", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataService")>
    Partial Public Class KoshinFileResult
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' All received content lives in ExtensionData; the client reads no field of it directly.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="T_ファイル情報", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataEntities", IsReference:=True)>
    Partial Public Class T_ファイル情報
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' IsReference:=True makes the serializer keep object identity. An instance that appears
        ''' twice is written once with an id and referenced afterwards.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Name:="ObjectChangeTracker", [Namespace]:="http://schemas.datacontract.org/2004/07/H2MasterDataEntities", IsReference:=True)>
    Partial Public Class ObjectChangeTracker
        Implements System.Runtime.Serialization.IExtensibleDataObject
        ''' <summary>
        ''' Like T_ファイル情報, this contract is serialized by reference, so shared instances stay shared
        ''' after a round trip.
        ''' </summary>
        Public Property ExtensionData As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
    End Class

End Namespace
