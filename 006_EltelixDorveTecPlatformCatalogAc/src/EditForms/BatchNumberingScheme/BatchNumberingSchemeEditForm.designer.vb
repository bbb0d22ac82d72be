#Region "Using directives"
Imports System
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace EditForms.BatchNumberingScheme
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeEditForm"),  _
 Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
Public NotInheritable Class BatchNumberingSchemeEditForm
    Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
    
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub
    
    '''<summary>
    '''NAME property
    '''</summary>
    Public Property [NAME]() As Global.System.Activities.InArgument(Of String)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._NAME
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._NAME = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _NAME As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''STARTSEQUENCE property
    '''</summary>
    Public Property [STARTSEQUENCE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._STARTSEQUENCE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._STARTSEQUENCE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _STARTSEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Integer))
    
    '''<summary>
    '''SEQUENCEPLACECODE property
    '''</summary>
    Public Property [SEQUENCEPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._SEQUENCEPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._SEQUENCEPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _SEQUENCEPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES)
    
    '''<summary>
    '''INCLUDELABEL property
    '''</summary>
    Public Property [INCLUDELABEL]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._INCLUDELABEL
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._INCLUDELABEL = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _INCLUDELABEL As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''USERDEFINEDLABEL property
    '''</summary>
    Public Property [USERDEFINEDLABEL]() As Global.System.Activities.InArgument(Of String)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._USERDEFINEDLABEL
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._USERDEFINEDLABEL = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _USERDEFINEDLABEL As Global.System.Activities.InArgument(Of String)
    
    '''<summary>
    '''LABELPLACECODE property
    '''</summary>
    Public Property [LABELPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._LABELPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._LABELPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _LABELPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES)
    
    '''<summary>
    '''INCLUDEDATEFORMAT property
    '''</summary>
    Public Property [INCLUDEDATEFORMAT]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._INCLUDEDATEFORMAT
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._INCLUDEDATEFORMAT = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _INCLUDEDATEFORMAT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''DATEFORMATCODE property
    '''</summary>
    Public Property [DATEFORMATCODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._DATEFORMATCODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._DATEFORMATCODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _DATEFORMATCODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES)
    
    '''<summary>
    '''DATEFORMATPLACECODE property
    '''</summary>
    Public Property [DATEFORMATPLACECODE]() As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES)
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._DATEFORMATPLACECODE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._DATEFORMATPLACECODE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _DATEFORMATPLACECODE As Global.System.Activities.InArgument(Of Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES)
    
    '''<summary>
    '''RESETSEQUENCE property
    '''</summary>
    Public Property [RESETSEQUENCE]() As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Get
            Return Me._RESETSEQUENCE
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Set
            Me._RESETSEQUENCE = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
    Private _RESETSEQUENCE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
    
    '''<summary>
    '''AssignValuesToFormData method
    '''</summary>
    Protected Overrides Sub [AssignValuesToFormData](ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData)
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If
        If STARTSEQUENCE.Expression IsNot Nothing Then
            fd.STARTSEQUENCE = STARTSEQUENCE.Get(context)
        End If
        If SEQUENCEPLACECODE.Expression IsNot Nothing Then
            fd.SEQUENCEPLACECODE = SEQUENCEPLACECODE.Get(context)
        End If
        If INCLUDELABEL.Expression IsNot Nothing Then
            fd.INCLUDELABEL = INCLUDELABEL.Get(context)
        End If
        If USERDEFINEDLABEL.Expression IsNot Nothing Then
            fd.USERDEFINEDLABEL = USERDEFINEDLABEL.Get(context)
        End If
        If LABELPLACECODE.Expression IsNot Nothing Then
            fd.LABELPLACECODE = LABELPLACECODE.Get(context)
        End If
        If INCLUDEDATEFORMAT.Expression IsNot Nothing Then
            fd.INCLUDEDATEFORMAT = INCLUDEDATEFORMAT.Get(context)
        End If
        If DATEFORMATCODE.Expression IsNot Nothing Then
            fd.DATEFORMATCODE = DATEFORMATCODE.Get(context)
        End If
        If DATEFORMATPLACECODE.Expression IsNot Nothing Then
            fd.DATEFORMATPLACECODE = DATEFORMATPLACECODE.Get(context)
        End If
        If RESETSEQUENCE.Expression IsNot Nothing Then
            fd.RESETSEQUENCE = RESETSEQUENCE.Get(context)
        End If
    End Sub
    
    '''<summary>
    '''ExecuteDataFormLoad method
    '''</summary>
    Protected Overrides Function [ExecuteDataFormLoad](ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditFormData
        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm.LoadData(provider, recordId)
    End Function
    
    '''<summary>
    '''CatalogSpecName property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecName]() As String
        Get
            Return "Batch Numbering Scheme Edit Form"
        End Get
    End Property
    
    '''<summary>
    '''CatalogSpecDescription property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecDescription]() As String
        Get
            Return "Edit dataform template for editing a batch numbering scheme."
        End Get
    End Property
    
    '''<summary>
    '''CatalogSpecRecordType property
    '''</summary>
    Public Overrides ReadOnly Property [CatalogSpecRecordType]() As String
        Get
            Return "Batch Numbering Scheme"
        End Get
    End Property
    
End Class

End Namespace
