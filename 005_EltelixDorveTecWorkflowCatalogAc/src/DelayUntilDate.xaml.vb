' Loads the activity's body from an embedded XAML resource into this same instance through a XAML
' object writer. The constructor and EndInit both call InitializeComponent, and a flag limits it
' to one load per instance.
Imports System.Activities
Imports System.ComponentModel

' The half of DelayUntilDate that XamlBuildTask generates from DelayUntilDate.xaml (x:Class and
' x:Members) on Windows; that task does not run with the .NET SDK here. The body declared in
' DelayUntilDate.xaml is loaded from its loadable form, the embedded DelayUntilDate.g.xaml.
Partial Public Class DelayUntilDate
    Inherits Activity
    Implements ISupportInitialize

    ''' <summary>
    ''' Set before loading starts, so a later call returns at once even if that load threw.
    ''' </summary>
    Private _contentLoaded As Boolean

    Public Property delayUntilUtcDate As InArgument(Of DateTime)

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Public Sub InitializeComponent()
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = True

        Dim resourceName As String = Me.FindResource()
        Dim resourceStream As System.IO.Stream = GetType(DelayUntilDate).Assembly.GetManifestResourceStream(resourceName)

        Dim reader As System.Xml.XmlReader = Nothing
        Dim xamlReader As System.Xaml.XamlReader = Nothing
        Dim xamlWriter As System.Xaml.XamlObjectWriter = Nothing

        Try
            Dim schemaContext = XamlStaticHelperNamespace._XamlStaticHelper.SchemaContext
            reader = System.Xml.XmlReader.Create(resourceStream)
            Dim readerSettings = New System.Xaml.XamlXmlReaderSettings With {
                .LocalAssembly = System.Reflection.Assembly.GetExecutingAssembly(),
                .AllowProtectedMembersOnRoot = True
            }
            xamlReader = New System.Xaml.XamlXmlReader(reader, schemaContext, readerSettings)
            Dim writerSettings = New System.Xaml.XamlObjectWriterSettings With {
                .RootObjectInstance = Me,
                .AccessLevel = System.Xaml.Permissions.XamlAccessLevel.PrivateAccessTo(GetType(DelayUntilDate))
            }
            xamlWriter = New System.Xaml.XamlObjectWriter(schemaContext, writerSettings)
            System.Xaml.XamlServices.Transform(xamlReader, xamlWriter)
        Finally
            If reader IsNot Nothing Then
                DirectCast(reader, IDisposable).Dispose()
            End If
            If xamlReader IsNot Nothing Then
                DirectCast(xamlReader, IDisposable).Dispose()
            End If
            If xamlWriter IsNot Nothing Then
                DirectCast(xamlWriter, IDisposable).Dispose()
            End If
        End Try
    End Sub

    Private Function FindResource() As String
        For Each resourceName In GetType(DelayUntilDate).Assembly.GetManifestResourceNames
            ' The first resource named DelayUntilDate.g.xaml, bare or after a namespace prefix, is
            ' used; if none matches, the call throws.
            If resourceName.Contains(".DelayUntilDate.g.xaml") OrElse resourceName.Equals("DelayUntilDate.g.xaml") Then
                Return resourceName
            End If
        Next
        Throw New InvalidOperationException("Resource not found.")
    End Function

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Me.InitializeComponent()
    End Sub

End Class
