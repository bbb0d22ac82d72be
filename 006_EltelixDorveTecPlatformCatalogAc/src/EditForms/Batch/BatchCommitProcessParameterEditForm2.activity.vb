' Activities that set the second batch commit form's parameters, whose data adds a VALIDATEBATCH
' flag to the seven fields of the first form. BatchCommitProcessParameterEditForm2AssignValues
' only writes bound arguments onto form data it is given, while
' BatchCommitProcessParameterEditForm2 also fetches the data by record ID through the client's
' LoadData. Both classes hold the same eight arguments and the same assignment body, so a new
' field has to be added to each of them. The Form2 Save and Load classes work on the same data
' type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

    ''' <summary>
    ''' Inherits FormDataAssignValues, so unlike the edit form it declares no load and no catalog
    ''' metadata. It only changes a data object passed to AssignValuesToFormData.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchCommitProcessParameterEditForm2 (Assign Values)")> _
    Public NotInheritable Class BatchCommitProcessParameterEditForm2AssignValues
        Inherits FormDataAssignValues(Of BatchCommitProcessParameterEditForm2Data)

        Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property CREATEEXCEPTIONBATCH As InArgument(Of Nullable(Of Boolean))
        Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
        Public Property PURGEBATCH As InArgument(Of Nullable(Of Boolean))
        Public Property CREATECONTROLREPORT As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Present only on the Form2 data type; the first form's activity has no such argument.
        ''' </summary>
        Public Property VALIDATEBATCH As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' Writes a field only when its argument is bound, so if one data object passes through
        ''' several such activities, each one changes just the fields bound on it. With
        ''' VALIDATEBATCH bound to False and the rest unbound, only fd.VALIDATEBATCH changes, and it
        ''' becomes False.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchCommitProcessParameterEditForm2Data)
            If (Me.CREATEOUTPUTIDSET.Expression IsNot Nothing) Then
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If
            If (Me.OUTPUTIDSETNAME.Expression IsNot Nothing) Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If
            If (Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If
            If (Me.CREATEEXCEPTIONBATCH.Expression IsNot Nothing) Then
                fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
            End If
            If (Me.EXCEPTIONBATCHNAME.Expression IsNot Nothing) Then
                fd.EXCEPTIONBATCHNAME = Me.EXCEPTIONBATCHNAME.Get(context)
            End If
            If (Me.PURGEBATCH.Expression IsNot Nothing) Then
                fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
            End If
            If (Me.CREATECONTROLREPORT.Expression IsNot Nothing) Then
                fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
            End If
            If (Me.VALIDATEBATCH.Expression IsNot Nothing) Then
                fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Edit form for the second form that adds loading to the assignment above. Its argument list
    ''' and AssignValuesToFormData repeat those of BatchCommitProcessParameterEditForm2AssignValues
    ''' line for line.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchCommitProcessParameterEditForm2")> _
  <System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class BatchCommitProcessParameterEditForm2
        Inherits EditForm(Of BatchCommitProcessParameterEditForm2Data)

        Public Property CREATEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Nullable(Of Boolean))
        Public Property CREATEEXCEPTIONBATCH As InArgument(Of Nullable(Of Boolean))
        Public Property EXCEPTIONBATCHNAME As InArgument(Of String)
        Public Property PURGEBATCH As InArgument(Of Nullable(Of Boolean))
        Public Property CREATECONTROLREPORT As InArgument(Of Nullable(Of Boolean))
        Public Property VALIDATEBATCH As InArgument(Of Nullable(Of Boolean))

        ''' <summary>
        ''' The rule is the same as in the assign-values activity: an argument with no expression
        ''' leaves its field in fd untouched, while one whose expression yields Nothing sets the
        ''' field to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchCommitProcessParameterEditForm2Data)
            If (Me.CREATEOUTPUTIDSET.Expression IsNot Nothing) Then
                fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            End If
            If (Me.OUTPUTIDSETNAME.Expression IsNot Nothing) Then
                fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            End If
            If (Me.OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then
                fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)
            End If
            If (Me.CREATEEXCEPTIONBATCH.Expression IsNot Nothing) Then
                fd.CREATEEXCEPTIONBATCH = Me.CREATEEXCEPTIONBATCH.Get(context)
            End If
            If (Me.EXCEPTIONBATCHNAME.Expression IsNot Nothing) Then
                fd.EXCEPTIONBATCHNAME = Me.EXCEPTIONBATCHNAME.Get(context)
            End If
            If (Me.PURGEBATCH.Expression IsNot Nothing) Then
                fd.PURGEBATCH = Me.PURGEBATCH.Get(context)
            End If
            If (Me.CREATECONTROLREPORT.Expression IsNot Nothing) Then
                fd.CREATECONTROLREPORT = Me.CREATECONTROLREPORT.Get(context)
            End If
            If (Me.VALIDATEBATCH.Expression IsNot Nothing) Then
                fd.VALIDATEBATCH = Me.VALIDATEBATCH.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Global qualification keeps the call on the client class, because the bare name here is
        ''' this activity class. The record ID is passed through unchanged, and context is not used.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As BatchCommitProcessParameterEditForm2Data
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchCommitProcessParameterEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Same name, description and record type as the Form2 Save and Load activities, so all
        ''' three describe one spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Batch Commit Process Parameter Edit Form 2"
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing batch commit process parameters."
            End Get
        End Property
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

End Namespace
