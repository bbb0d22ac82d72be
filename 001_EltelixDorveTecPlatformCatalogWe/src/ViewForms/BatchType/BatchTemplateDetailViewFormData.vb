' Holds the values of the batch template detail view form: a nullable ID, a batch type and a
' description, each Nothing until a load sets it. A DataFormLoadReply given to the constructor, or
' a DataFormItem given to SetValuesFromDataFormItem, is unpacked by SetValues. SetValues looks
' each field up by name and assigns only the fields the lookup reports as found.
' DataFormInstanceID ties every instance to BatchTemplateDetailViewForm.SpecId.
#Region "Namespaces"

Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End Region
Namespace ViewForms.BatchType

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchTemplateDetailViewFormData
    Inherits ViewFormData


#Region "Properties"
    
    ''' <summary>
    ''' Nullable, so an ID the item never supplied stays Nothing and can be told apart from any Guid
    ''' that was actually loaded.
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
    
    Private _BATCHTYPE As String
    
    Public Property BATCHTYPE() As String
        Get
            Return Me._BATCHTYPE
        End Get
        Set(value As String)
            Me._BATCHTYPE = value
        End Set
    End Property
    
    Private _DESCRIPTION As String
    
    Public Property DESCRIPTION() As String
        Get
            Return Me._DESCRIPTION
        End Get
        Set(value As String)
            Me._DESCRIPTION = value
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' A reply of Nothing, or a reply whose DataFormItem is Nothing, is not an error: the object is
    ''' returned with every property still Nothing.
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

    ''' <summary>
    ''' Reuses the spec ID held by BatchTemplateDetailViewForm instead of keeping its own copy, so
    ''' the data object and the form class always name the same form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
        Get
            Return BatchTemplateDetailViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' The string passed to each lookup is the field ID in the item, so it decides which field is
    ''' read, not the property name. A property is assigned only when
    ''' TryGetValueForPropertyAssignment returns True; otherwise it keeps its current value, which
    ''' is Nothing on a new instance.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim propIDValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propIDValue_obj As Object = Nothing
        Dim propBATCHTYPEValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propBATCHTYPEValue_obj As Object = Nothing
        Dim propDESCRIPTIONValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim propDESCRIPTIONValue_obj As Object = Nothing
            Dim localIDValue As Guid = Nothing

        localIDValue = Nothing
        ' The plain Guid local widens to Nullable(Of Guid) on assignment, so a successful lookup
        ' always leaves ID with HasValue True.
        If dfi.TryGetValueForPropertyAssignment("ID", localIDValue) Then
            Me.ID = localIDValue
        End If

            Dim localBATCHTYPEValue As String = Nothing

        localBATCHTYPEValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("BATCHTYPE", localBATCHTYPEValue) Then
            Me.BATCHTYPE = localBATCHTYPEValue
        End If

            Dim localDESCRIPTIONValue As String = Nothing

        localDESCRIPTIONValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", localDESCRIPTIONValue) Then
            Me.DESCRIPTION = localDESCRIPTIONValue
        End If

    End Sub

    ''' <summary>
    ''' The reply constructor and this override both end in SetValues, so the field mapping is kept
    ''' in one method.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
#End Region

End Class

End Namespace
