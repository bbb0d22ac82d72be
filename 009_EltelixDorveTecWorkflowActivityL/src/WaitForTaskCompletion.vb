' Builds an activity whose content is read from an embedded XAML resource into the instance
' itself, with task data as its only required argument.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.Contracts
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime.InteropServices
Imports System.Windows.Markup
Imports System.Security
Imports System.Activities.Presentation.Metadata

<Designer(GetType(WaitForTaskCompletionDesigner))>
<ComVisible(False)> _
<ActivityToolboxInfo(GetType(WaitForTaskCompletion), "Eltelix.DorveTec.Workflow.ActivityLibrary.TaskHSToolbox.png")>
Public Class WaitForTaskCompletion
    Inherits Activity
    Implements ISupportInitialize

    ''' <summary>
    ''' Set once the XAML has been applied, so later InitializeComponent calls return without
    ''' reloading.
    ''' </summary>
    Private _contentLoaded As Boolean

#Region "Arguments"

    Public Property timeOutDuration As InArgument(Of TimeSpan)

    Public Property timedOut As OutArgument(Of Boolean)

    <RequiredArgument>
    Public Property taskData As InArgument(Of WorkflowTaskData)

    Public Property cancelled As OutArgument(Of Boolean)

#End Region

#Region "Construction + Initialization"

    Public Sub New()
        ' Finds the embedded resource and reads it with this instance as the root object and
        ' private access to this type. The readers and writer are disposed even on failure.
        Me.InitializeComponent()
    End Sub

    <DebuggerNonUserCode()>
    Public Overloads Sub InitializeComponent()
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = True

        Dim resourceName As String = Me.FindResource()
        Dim resourceStream As System.IO.Stream = GetType(WaitForTaskCompletion).Assembly.GetManifestResourceStream(resourceName)

        Dim reader As Xml.XmlReader = Nothing
        Dim xamlReader As Xaml.XamlReader = Nothing
        Dim xamlWriter As Xaml.XamlObjectWriter = Nothing

        Try
            Dim schemaContext = XamlStaticHelperNamespace._XamlStaticHelper.SchemaContext
            reader = Xml.XmlReader.Create(resourceStream)
            Dim readerSettings = New Xaml.XamlXmlReaderSettings With {
                .LocalAssembly = System.Reflection.Assembly.GetExecutingAssembly(),
                .AllowProtectedMembersOnRoot = True
            }
            xamlReader = New Xaml.XamlXmlReader(reader, schemaContext, readerSettings)
            Dim writerSettings = New Xaml.XamlObjectWriterSettings With {
                .RootObjectInstance = Me,
                .AccessLevel = System.Xaml.Permissions.XamlAccessLevel.PrivateAccessTo(GetType(WaitForTaskCompletion))
            }
            xamlWriter = New Xaml.XamlObjectWriter(schemaContext, writerSettings)
            Xaml.XamlServices.Transform(xamlReader, xamlWriter)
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

    ''' <summary>
    ''' Returns the first manifest resource whose name contains ".WaitForTaskCompletion.g.xaml" or
    ''' equals "WaitForTaskCompletion.g.xaml". If none matches, it throws InvalidOperationException,
    ''' which fails construction.
    ''' </summary>
    Private Function FindResource() As String

        Dim resourceNames As String() = GetType(WaitForTaskCompletion).Assembly.GetManifestResourceNames

        For Each resourceName In resourceNames

            If resourceName.Contains(".WaitForTaskCompletion.g.xaml") OrElse resourceName.Equals("WaitForTaskCompletion.g.xaml") Then
                Return resourceName
            End If

        Next

        Throw New InvalidOperationException("Resource not found.")
    End Function

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    ''' <summary>
    ''' Calls InitializeComponent again. The _contentLoaded guard makes this a no-op once the
    ''' constructor has loaded the content.
    ''' </summary>
    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Me.InitializeComponent()
    End Sub

#End Region

End Class
