Imports System.Reflection
Imports System.Resources
Imports Xunit.Abstractions

' Every form with a designer reads its icon (and some images) from its own .resx when it is created.
Public Class RecursosTests

    ''' <summary>
    ''' Receives the runner's per-test output sink, so that constructor failures which are not about
    ''' resources are logged instead of failing the test.
    ''' </summary>
    Private ReadOnly Salida As ITestOutputHelper

    Public Sub New(Salida As ITestOutputHelper)
        Me.Salida = Salida
    End Sub

    <Fact>
    Public Sub CadaFormularioEncuentraSusRecursos()
        ' Only concrete Form types in the BELRINIA assembly that declare their own
        ' InitializeComponent count as designer forms, because DeclaredOnly ignores one inherited
        ' from a base form.
        Dim Formularios = Assembly.Load("BELRINIA").GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso
            t.GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly) IsNot Nothing)
        Assert.NotEmpty(Formularios)
        For Each Tipo In Formularios.OrderBy(Function(t) t.Name)
            Dim Constructor = Tipo.GetConstructors().OrderBy(Function(c) c.GetParameters().Length).First()
            ' Forms are built through their fewest-parameter constructor, with zero values for
            ' value types and Nothing otherwise.
            Dim Argumentos = Constructor.GetParameters().Select(Function(p) If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing)).ToArray()
            Try
                Constructor.Invoke(Argumentos)
            Catch ex As Exception
                Dim Causa As Exception = ex.GetBaseException()
                ' Only a resource failure fails the test: a MissingManifestResourceException, or
                ' any root cause whose stack passes through System.Resources.
                If TypeOf Causa Is MissingManifestResourceException OrElse If(Causa.StackTrace, "").Contains("System.Resources.") Then
                    Assert.True(False, Tipo.Name & ": " & Causa.ToString())
                End If
                Salida.WriteLine(Tipo.Name & ": " & Causa.GetType().Name & ": " & Causa.Message)
            End Try
        Next
    End Sub

End Class
