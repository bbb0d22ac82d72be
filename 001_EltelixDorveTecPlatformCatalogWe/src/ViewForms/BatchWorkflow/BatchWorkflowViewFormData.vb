' Holds the name and initial-state flag loaded for a batch workflow view form. A DataFormLoadReply
' passed to the constructor, or a DataFormItem passed to SetValuesFromDataFormItem, is copied into
' the properties by SetValues. DataFormInstanceID returns BatchWorkflowViewForm.SpecId, the spec
' ID that class uses when it builds its load requests.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BatchWorkflow

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchWorkflowViewFormData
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
    ''' Nullable, so a flag that was never loaded reads Nothing rather than False.
    ''' </summary>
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
    ''' A reply of Nothing, or one with no DataFormItem, leaves NAME and HASINITIALSTATE at Nothing.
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
            Return BatchWorkflowViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each field is looked up by its exact name and assigned only when the lookup returns True. A
    ''' field the lookup does not find leaves its property as it was.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propNAMEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propNAMEValue_obj As Object = Nothing
        Dim propHASINITIALSTATEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propHASINITIALSTATEValue_obj As Object = Nothing
            Dim localNAMEValue As String = Nothing

        localNAMEValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", localNAMEValue) Then
            Me.NAME = localNAMEValue
        End If

            ' The local is a plain Boolean, so Nothing sets it to False, and it reaches the
            ' property only after a successful lookup. Example: an item without HASINITIALSTATE
            ' leaves the property Nothing, while a successful lookup stores the local with
            ' HasValue True.
            Dim localHASINITIALSTATEValue As Boolean = Nothing

        localHASINITIALSTATEValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("HASINITIALSTATE", localHASINITIALSTATEValue) Then
            Me.HASINITIALSTATE = localHASINITIALSTATEValue
        End If

    End Sub

    ''' <summary>
    ''' Routes into SetValues, the same path the reply constructor uses.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
