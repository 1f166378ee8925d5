' Stand-in for the tik4net RouterOS API client library, written for this project, with only
' the members the program calls: LoadList and the entity classes it fills.

Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace tik4net.Objects

    ''' <summary>The RouterOS menu path of an entity class, e.g. "/ip/hotspot/user".</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class TikEntityAttribute
        Inherits Attribute
        Public Sub New(path As String)
            Me.Path = path
        End Sub
        Public ReadOnly Property Path As String
    End Class

    ''' <summary>The RouterOS API field name of an entity property, e.g. "bytes-in".</summary>
    <AttributeUsage(AttributeTargets.Property)>
    Public NotInheritable Class TikPropertyAttribute
        Inherits Attribute
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public ReadOnly Property FieldName As String
    End Class

    Public Module TikConnectionExtensions
        ''' <summary>Sends "path/print" (filters as ?name=value) and fills one entity per !re sentence.</summary>
        <Extension>
        Public Function LoadList(Of TEntity As New)(connection As ITikConnection, ParamArray filterParameters As ITikCommandParameter()) As IEnumerable(Of TEntity)
            Dim entity = GetType(TEntity).GetCustomAttribute(Of TikEntityAttribute)()
            If entity Is Nothing Then Throw New ArgumentException(GetType(TEntity).Name & " has no TikEntity attribute.")
            Dim properties = GetType(TEntity).GetProperties().Where(Function(p) p.GetCustomAttribute(Of TikPropertyAttribute)() IsNot Nothing).ToList()
            Dim result As New List(Of TEntity)
            For Each sentence In connection.CreateCommand(entity.Path & "/print", If(filterParameters, {})).ExecuteList()
                Dim item As New TEntity()
                For Each p In properties
                    p.SetValue(item, ConvertField(sentence.GetResponseField(p.GetCustomAttribute(Of TikPropertyAttribute)().FieldName), p.PropertyType))
                Next
                result.Add(item)
            Next
            Return result
        End Function

        ''' <summary>
        ''' In this stub, only Boolean and Long properties are converted: a Boolean is True only for
        ''' "true" or "yes", and a Long that is absent or not a whole number becomes 0, with no
        ''' error. A property of any other type gets the raw string, which fails in SetValue unless
        ''' that property is a String.
        ''' </summary>
        Private Function ConvertField(value As String, type As Type) As Object
            If type Is GetType(Boolean) Then Return value = "true" OrElse value = "yes"
            If type Is GetType(Long) Then
                Dim number As Long
                Return If(Long.TryParse(value, number), number, 0L)
            End If
            Return value
        End Function
    End Module

End Namespace

Namespace tik4net.Objects.Ip.Hotspot

    <TikEntity("/ip/hotspot/user")>
    Public Class HotspotUser
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("server")> Public Property Server As String = ""
        <TikProperty("name")> Public Property Name As String = ""
        <TikProperty("password")> Public Property Password As String = ""
        <TikProperty("profile")> Public Property Profile As String = ""
        <TikProperty("limit-uptime")> Public Property LimitUptime As String = ""
        <TikProperty("uptime")> Public Property Uptime As String = ""
        <TikProperty("bytes-in")> Public Property BytesIn As Long
        <TikProperty("bytes-out")> Public Property BytesOut As Long
        <TikProperty("disabled")> Public Property Disabled As Boolean
        <TikProperty("comment")> Public Property Comment As String = ""
    End Class

    <TikEntity("/ip/hotspot/active")>
    Public Class HotspotActive
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("server")> Public Property Server As String = ""
        <TikProperty("user")> Public Property UserName As String = ""
        <TikProperty("address")> Public Property Address As String = ""
        <TikProperty("mac-address")> Public Property MacAddress As String = ""
        <TikProperty("login-by")> Public Property LoginBy As String = ""
        <TikProperty("uptime")> Public Property UpTime As String = ""
        <TikProperty("idle-time")> Public Property IdleTime As String = ""
        <TikProperty("bytes-in")> Public Property BytesIn As Long
        <TikProperty("bytes-out")> Public Property BytesOut As Long
    End Class

    <TikEntity("/ip/hotspot/user/profile")>
    Public Class HotspotUserProfile
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("name")> Public Property Name As String = ""
        <TikProperty("shared-users")> Public Property SharedUsers As String = ""
        <TikProperty("rate-limit")> Public Property RateLimit As String = ""
        <TikProperty("on-login")> Public Property OnLogin As String = ""
    End Class

End Namespace

Namespace tik4net.Objects.Ppp

    <TikEntity("/ppp/secret")>
    Public Class PppSecret
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("service")> Public Property Service As String = ""
        <TikProperty("name")> Public Property Name As String = ""
        <TikProperty("password")> Public Property Password As String = ""
        <TikProperty("profile")> Public Property Profile As String = ""
        <TikProperty("local-address")> Public Property LocalAddress As String = ""
        <TikProperty("remote-address")> Public Property RemoteAddress As String = ""
        <TikProperty("disabled")> Public Property Disabled As Boolean
    End Class

    <TikEntity("/ppp/active")>
    Public Class PppActive
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("service")> Public Property Service As String = ""
        <TikProperty("name")> Public Property Name As String = ""
        <TikProperty("caller-id")> Public Property CallerId As String = ""
        <TikProperty("address")> Public Property Address As String = ""
        <TikProperty("uptime")> Public Property Uptime As String = ""
    End Class

    <TikEntity("/ppp/profile")>
    Public Class PppProfile
        <TikProperty(".id")> Public Property Id As String = ""
        <TikProperty("name")> Public Property Name As String = ""
        <TikProperty("local-address")> Public Property LocalAddress As String = ""
        <TikProperty("remote-address")> Public Property RemoteAddress As String = ""
        <TikProperty("rate-limit")> Public Property RateLimit As String = ""
    End Class

End Namespace
