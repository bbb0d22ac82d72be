' Holds an ID and an initial-state flag for the batch workflow status summary view form. Both
' reach their properties through SetValues, called from the reply constructor or from
' SetValuesFromDataFormItem. DataFormInstanceID returns BatchWorkflowStatusSummaryViewForm.SpecId,
' linking the data to the form class that loads it.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BatchWorkflowState

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowStatusSummaryViewFormData
    Inherits ViewFormData


#Region "Properties"
    
    ''' <summary>
    ''' Nullable, so Nothing means no ID came from the item.
    ''' </summary>
    Private _ID As Global.System.Nullable(Of Guid)
    
    Public Property ID() As Global.System.Nullable(Of Guid)
        Get
            Return Me._ID
        End Get
        Set(value As Global.System.Nullable(Of Guid))
            Me._ID = value
        End Set
    End Property
    
    Private _HASINITIALSTATE As Global.System.Nullable(Of Boolean)
    
    Public Property HASINITIALSTATE() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._HASINITIALSTATE
        End Get
        Set(value As Global.System.Nullable(Of Boolean))
            Me._HASINITIALSTATE = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' A Nothing reply or DataFormItem yields an object whose ID and HASINITIALSTATE are both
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
            Return BatchWorkflowStatusSummaryViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each property is assigned only when its lookup by field name returns True; otherwise it
    ''' keeps its prior value.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propIDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propIDValue_obj As Object = Nothing
        Dim propHASINITIALSTATEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propHASINITIALSTATEValue_obj As Object = Nothing
            ' The Guid local widens to Nullable(Of Guid) on assignment, so a found ID always has
            ' HasValue True.
            Dim localIDValue As Guid = Nothing

        localIDValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", localIDValue) Then
            Me.ID = localIDValue
        End If

            ' Nothing sets a Boolean local to False, but the property is written only on success.
            ' Example: an item lacking HASINITIALSTATE leaves the property Nothing, not False.
            Dim localHASINITIALSTATEValue As Boolean = Nothing

        localHASINITIALSTATEValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASINITIALSTATE", localHASINITIALSTATEValue) Then
            Me.HASINITIALSTATE = localHASINITIALSTATEValue
        End If

    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
