' Holds a batch workflow state view form's name, the ID of its batch workflow and that workflow's
' name. The reply constructor and SetValuesFromDataFormItem both pass the DataFormItem to
' SetValues, which reads each field by name and sets only the fields the lookup reports as found.
' DataFormInstanceID returns BatchWorkflowStateViewForm.SpecId, so this data and its form class
' share one spec ID.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BatchWorkflowState

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStateViewFormData
    Inherits ViewFormData


#Region "Properties"
    
    Private _NAME As String
    
    Public Property NAME() As String
        Get
            Return Me._NAME
        End Get
        Set(value As String)
            Me._NAME = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable, so a workflow ID that was not loaded reads Nothing instead of some Guid.
    ''' </summary>
    Private _BATCHWORKFLOWID As Global.System.Nullable(Of Guid)
    
    Public Property BATCHWORKFLOWID() As Global.System.Nullable(Of Guid)
        Get
            Return Me._BATCHWORKFLOWID
        End Get
        Set(value As Global.System.Nullable(Of Guid))
            Me._BATCHWORKFLOWID = value
        End Set
    End Property
    
    Private _BATCHWORKFLOWNAME As String
    
    Public Property BATCHWORKFLOWNAME() As String
        Get
            Return Me._BATCHWORKFLOWNAME
        End Get
        Set(value As String)
            Me._BATCHWORKFLOWNAME = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' If the reply or its DataFormItem is Nothing, no field is read and all three properties stay
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.New
        If ((reply IsNot Nothing)  _
                    AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>Creates a new form data object from data form item XML.</summary>
    ''' <param name="dataFormItemXml">The data form item XML string.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
        Get
            Return BatchWorkflowStateViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' The three lookups are independent. A field missing from the item skips only its own
    ''' assignment, and the later fields still load.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propNAMEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propNAMEValue_obj As Object = Nothing
        Dim propBATCHWORKFLOWIDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propBATCHWORKFLOWIDValue_obj As Object = Nothing
        Dim propBATCHWORKFLOWNAMEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propBATCHWORKFLOWNAMEValue_obj As Object = Nothing
            Dim localNAMEValue As String = Nothing

        localNAMEValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", localNAMEValue) Then
            Me.NAME = localNAMEValue
        End If

            ' The ID is read into a plain Guid and widened to Nullable(Of Guid) on assignment.
            ' BATCHWORKFLOWID therefore gains a value only when the lookup returns True, and is
            ' otherwise left untouched.
            Dim localBATCHWORKFLOWIDValue As Guid = Nothing

        localBATCHWORKFLOWIDValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWID", localBATCHWORKFLOWIDValue) Then
            Me.BATCHWORKFLOWID = localBATCHWORKFLOWIDValue
        End If

            Dim localBATCHWORKFLOWNAMEValue As String = Nothing

        localBATCHWORKFLOWNAMEValue = Nothing
        ' The lookup name is the item's field ID, so renaming the property without changing this
        ' string leaves the property unset.
        If dfi.TryGetValueForPropertyAssignment("BATCHWORKFLOWNAME", localBATCHWORKFLOWNAMEValue) Then
            Me.BATCHWORKFLOWNAME = localBATCHWORKFLOWNAMEValue
        End If

    End Sub

    ''' <summary>
    ''' Forwards to SetValues, so every load path uses the same field mapping.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
