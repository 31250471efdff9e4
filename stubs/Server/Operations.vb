' Part of the back-end stand-in: the operations, read by reflection from the program's proxy classes
' (SoapHttpClientProtocol subclasses, SoapDocumentMethodAttribute), with XML serializers built from the same
' member mappings the client builds, so requests and responses look on the wire as the client expects.
Imports System.Reflection
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Describes one document-style SOAP operation taken from a client proxy method. The constructor
''' derives element names and namespaces from the method's attribute and its class's binding,
''' falling back to the method name, the name plus "Response" and a fixed default namespace. The
''' first ReadRequest or WriteResponse builds serializers from the parameter and return-value
''' mappings, which are then reused. Load collects an Operation for every attributed public method
''' of each proxy subclass.
''' </summary>
Public Class Operation
    Public Service As String
    Public Name As String
    Public Method As MethodInfo
    Public RequestName As String
    Public RequestNamespace As String
    Public ResponseName As String
    Public ResponseNamespace As String
    Public DefaultNamespace As String
    Public Parameters As ParameterInfo()
    Public ReturnType As Type
    Private requestSerializer As XmlSerializer
    Private responseSerializer As XmlSerializer

    Public Sub New(service As Type, method As MethodInfo, attr As SoapDocumentMethodAttribute)
        Me.Service = service.Name
        Me.Method = method
        Name = method.Name
        RequestName = If(String.IsNullOrEmpty(attr.RequestElementName), Name, attr.RequestElementName)
        ResponseName = If(String.IsNullOrEmpty(attr.ResponseElementName), Name & "Response", attr.ResponseElementName)
        Dim binding = CType(Attribute.GetCustomAttribute(service, GetType(WebServiceBindingAttribute)), WebServiceBindingAttribute)
        DefaultNamespace = If(binding Is Nothing OrElse binding.Namespace Is Nothing, "http://tempuri.org/", binding.Namespace)
        RequestNamespace = If(attr.RequestNamespace, DefaultNamespace)
        ResponseNamespace = If(attr.ResponseNamespace, DefaultNamespace)
        Parameters = method.GetParameters()
        ReturnType = method.ReturnType
    End Sub

    Private Sub BuildSerializers()
        If requestSerializer IsNot Nothing Then Return
        Dim importer As New XmlReflectionImporter(DefaultNamespace)
        Dim inMembers As New List(Of XmlReflectionMember)
        For Each p In Parameters
            inMembers.Add(New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType, .XmlAttributes = New XmlAttributes(p)})
        Next
        Dim outMembers As New List(Of XmlReflectionMember)
        If ReturnType IsNot GetType(Void) Then
            outMembers.Add(New XmlReflectionMember With {.MemberName = Name & "Result", .MemberType = ReturnType, .IsReturnValue = True, .XmlAttributes = New XmlAttributes(Method.ReturnTypeCustomAttributes)})
        End If
        Dim inMap = importer.ImportMembersMapping(RequestName, RequestNamespace, inMembers.ToArray(), True)
        Dim outMap = importer.ImportMembersMapping(ResponseName, ResponseNamespace, outMembers.ToArray(), True)
        ' One mapping per call: two one-String mappings in the same call get the same internal key.
        responseSerializer = XmlSerializer.FromMappings(New XmlMapping() {outMap})(0)
        requestSerializer = XmlSerializer.FromMappings(New XmlMapping() {inMap})(0)
    End Sub

    Public Function ReadRequest(reader As Xml.XmlReader) As Object()
        BuildSerializers()
        Return CType(requestSerializer.Deserialize(reader), Object())
    End Function

    Public Sub WriteResponse(writer As Xml.XmlWriter, result As Object)
        BuildSerializers()
        responseSerializer.Serialize(writer, If(ReturnType Is GetType(Void), New Object() {}, New Object() {result}))
    End Sub

    ' Every proxy method of every SoapHttpClientProtocol subclass in the program.
    Public Shared Function Load(programPath As String) As List(Of Operation)
        Dim asm = Assembly.LoadFrom(programPath)
        Dim types As Type()
        Try
            types = asm.GetTypes()
        Catch ex As ReflectionTypeLoadException
            types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
        End Try
        Dim ops As New List(Of Operation)
        For Each t In types
            If Not GetType(SoapHttpClientProtocol).IsAssignableFrom(t) Then Continue For
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                Dim attr = CType(Attribute.GetCustomAttribute(m, GetType(SoapDocumentMethodAttribute)), SoapDocumentMethodAttribute)
                If attr IsNot Nothing Then ops.Add(New Operation(t, m, attr))
            Next
        Next
        Return ops
    End Function

End Class
