Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme

Namespace EditForms.BatchNumberingScheme
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner))>  _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchNumberingSchemeEditForm2")>  _
Public NotInheritable Class BatchNumberingSchemeEditForm2
    Inherits EditForm(Of BatchNumberingSchemeEditForm2Data)
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property NAME() As InArgument(Of String)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property NUMBERINGSCHEMECODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.NUMBERINGSCHEMECODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ACTUALSEQUENCE() As InArgument(Of System.Nullable(Of Integer))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SEQUENCEPLACECODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.SEQUENCEPLACECODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property SEQUENCESEPARATORCODE() As InArgument(Of System.Nullable(Of Byte))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property NUMBERFORMATCODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.NUMBERFORMATCODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property INCLUDELABEL() As InArgument(Of System.Nullable(Of Boolean))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property USERDEFINEDLABEL() As InArgument(Of String)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property LABELPLACECODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.LABELPLACECODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property LABELSEPARATORCODE() As InArgument(Of System.Nullable(Of Byte))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property INCLUDEDATEFORMAT() As InArgument(Of System.Nullable(Of Boolean))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DATEFORMATCODE() As InArgument(Of System.Nullable(Of Byte))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DATEFORMATPLACECODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.DATEFORMATPLACECODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property DATESEPARATORCODE() As InArgument(Of System.Nullable(Of Byte))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property EXCEPTIONBATCHNUMBERCODE() As InArgument(Of BatchNumberingSchemeEditForm2Data.EXCEPTIONBATCHNUMBERCODEVALUES)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property INCLUDEEXCEPTIONPREFIX() As InArgument(Of System.Nullable(Of Boolean))

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property EXCEPTIONPREFIX() As InArgument(Of String)

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchNumberingSchemeEditForm2Data)
        Dim a As Activity

        a = Me.NAME.Expression
        If (Not (a) Is Nothing) Then
            fd.NAME = Me.NAME.Get(context)
        End If

        a = Me.NUMBERINGSCHEMECODE.Expression
        If (Not (a) Is Nothing) Then
            fd.NUMBERINGSCHEMECODE = Me.NUMBERINGSCHEMECODE.Get(context)
        End If

        a = Me.ACTUALSEQUENCE.Expression
        If (Not (a) Is Nothing) Then
            fd.ACTUALSEQUENCE = Me.ACTUALSEQUENCE.Get(context)
        End If

        a = Me.SEQUENCEPLACECODE.Expression
        If (Not (a) Is Nothing) Then
            fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)
        End If

        a = Me.SEQUENCESEPARATORCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.SEQUENCESEPARATORCODE = Me.SEQUENCESEPARATORCODE.Get(context)
        End If

        a = Me.NUMBERFORMATCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.NUMBERFORMATCODE = Me.NUMBERFORMATCODE.Get(context)
        End If

        a = Me.INCLUDELABEL.Expression
        If (Not (a) Is Nothing) Then
            fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)
        End If

        a = Me.USERDEFINEDLABEL.Expression
        If (Not (a) Is Nothing) Then
            fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)
        End If

        a = Me.LABELPLACECODE.Expression
        If (Not (a) Is Nothing) Then
            fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)
        End If

        a = Me.LABELSEPARATORCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.LABELSEPARATORCODE = Me.LABELSEPARATORCODE.Get(context)
        End If

        a = Me.INCLUDEDATEFORMAT.Expression
        If (Not (a) Is Nothing) Then
            fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)
        End If

        a = Me.DATEFORMATCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)
        End If

        a = Me.DATEFORMATPLACECODE.Expression
        If (Not (a) Is Nothing) Then
            fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)
        End If

        a = Me.DATESEPARATORCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.DATESEPARATORCODE = Me.DATESEPARATORCODE.Get(context)
        End If

        a = Me.EXCEPTIONBATCHNUMBERCODE.Expression
        If (Not (a) Is Nothing) Then
            fd.EXCEPTIONBATCHNUMBERCODE = Me.EXCEPTIONBATCHNUMBERCODE.Get(context)
        End If

        a = Me.INCLUDEEXCEPTIONPREFIX.Expression
        If (Not (a) Is Nothing) Then
            fd.INCLUDEEXCEPTIONPREFIX = Me.INCLUDEEXCEPTIONPREFIX.Get(context)
        End If

        a = Me.EXCEPTIONPREFIX.Expression
        If (Not (a) Is Nothing) Then
            fd.EXCEPTIONPREFIX = Me.EXCEPTIONPREFIX.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad( _
                ByVal context As CodeActivityContext,
                ByVal provider As DorveTecWebServiceProvider, _
                ByVal recordId As String) As BatchNumberingSchemeEditForm2Data

        Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchNumberingScheme.BatchNumberingSchemeEditForm2.LoadData(provider, recordId)

    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Batch Numbering Scheme Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit dataform template for editing a batch numbering scheme."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Batch Numbering Scheme"
        End Get
    End Property

End Class
End Namespace
