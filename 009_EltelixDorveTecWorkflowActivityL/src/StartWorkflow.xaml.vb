' Builds this activity's definition from a XAML resource embedded in its own assembly, which a
' XAML object writer applies onto this same instance. The load runs from the constructor and again
' from EndInit, and a flag limits it to one load per instance.
Imports System.Activities
Imports System.Activities.Presentation
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities.Statements
Imports System.Activities.Presentation.Metadata
Imports Eltelix.DorveTec.Workflow.Service
Imports System.Activities.Presentation.Model
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.Contracts

<System.Runtime.InteropServices.ComVisible(False),
 ActivityToolboxInfo(GetType(StartWorkflow), "Eltelix.DorveTec.Workflow.ActivityLibrary.trafficlightToolbox.png"),
 Designer(GetType(StartWorkflowDesigner))>
Public Class StartWorkflow
    Inherits Activity
    Implements ISupportInitialize

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Property workflowInstanceRecordId() As OutArgument(Of Guid)

    Public Property startRequest() As OutArgument(Of StartWorkflowRequest)

    Public Property startInputDataFormItemXml() As OutArgument(Of String)

    Public Property startInputDataFormItemPresent() As OutArgument(Of Boolean)

    ''' <summary>
    ''' Set to True before the load starts, so every later call returns at once, even if the first
    ''' load threw.
    ''' </summary>
    Private _contentLoaded As Boolean

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub InitializeComponent()
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = True
        Dim resourceName As String = FindResource()
        Dim initializeXaml As System.IO.Stream = GetType(StartWorkflow).Assembly.GetManifestResourceStream(resourceName)
        Dim xmlReader As System.Xml.XmlReader = Nothing
        Dim xamlReader As System.Xaml.XamlReader = Nothing
        Dim objectWriter As System.Xaml.XamlObjectWriter = Nothing
        Try
            Dim schemaContext As System.Xaml.XamlSchemaContext = XamlStaticHelperNamespace._XamlStaticHelper.SchemaContext
            xmlReader = System.Xml.XmlReader.Create(initializeXaml)
            Dim readerSettings As System.Xaml.XamlXmlReaderSettings = New System.Xaml.XamlXmlReaderSettings()
            readerSettings.LocalAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            readerSettings.AllowProtectedMembersOnRoot = True
            xamlReader = New System.Xaml.XamlXmlReader(xmlReader, schemaContext, readerSettings)
            Dim writerSettings As System.Xaml.XamlObjectWriterSettings = New System.Xaml.XamlObjectWriterSettings()
            writerSettings.RootObjectInstance = Me
            writerSettings.AccessLevel = System.Xaml.Permissions.XamlAccessLevel.PrivateAccessTo(GetType(StartWorkflow))
            objectWriter = New System.Xaml.XamlObjectWriter(schemaContext, writerSettings)
            System.Xaml.XamlServices.Transform(xamlReader, objectWriter)
        Finally
            If xmlReader IsNot Nothing Then
                CType(xmlReader, System.IDisposable).Dispose()
            End If
            If xamlReader IsNot Nothing Then
                CType(xamlReader, System.IDisposable).Dispose()
            End If
            If objectWriter IsNot Nothing Then
                CType(objectWriter, System.IDisposable).Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A name containing ".StartWorkflow.g.xaml" matches a namespace-prefixed resource, and the
    ''' exact match covers an unprefixed one. The first match wins.
    ''' </summary>
    Private Function FindResource() As String
        For Each resource In GetType(StartWorkflow).Assembly.GetManifestResourceNames
            If resource.Contains(".StartWorkflow.g.xaml") OrElse
                resource.Equals("StartWorkflow.g.xaml", StringComparison.Ordinal) Then
                Return resource
            End If
        Next
        Throw New InvalidOperationException("Resource not found.")
    End Function

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    ''' <summary>
    ''' Calls InitializeComponent again, but this does nothing once the constructor has already
    ''' loaded the resource.
    ''' </summary>
    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Me.InitializeComponent()
    End Sub

End Class
