' Carries the correspondence code add form's values between a web API DataFormItem and typed
' properties. Incoming items go through SetValues, which is reached from the constructors and from
' the SetValuesFromDataFormItem override. Outgoing items are built fresh by
' BuildDataFormItemForSave behind ToDataFormItem. DataFormInstanceID returns
' CorrespondenceCodeAddForm.SpecId, which is how the data is matched to that form. Every field
' starts as Nothing, so a new instance holds no values until a caller or a loaded item sets them.
Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.Xml.Serialization

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.CorrespondenceCode
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        Private _NAME As String

        Private _DESCRIPTION As String

        Private _CATEGORYCODEID As System.Guid?

        Private _SITEID As System.Guid?

        Private _SITEREQUIRED As Boolean?

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Called with a load reply. A missing reply or item leaves every property Nothing.
        ''' </summary>
        Friend Sub New(
            ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply,
            ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(
            ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Hands the XML to the inherited string overload of SetValuesFromDataFormItem, since only
        ''' the DataFormItem overload is overridden in this class.
        ''' </summary>
        Public Sub New(
            ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set
                _NAME = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set
                _DESCRIPTION = value
            End Set
        End Property

        Public Property CATEGORYCODEID() As System.Guid?
            Get
                Return _CATEGORYCODEID
            End Get
            Set
                _CATEGORYCODEID = value
            End Set
        End Property

        Public Property SITEID() As System.Guid?
            Get
                Return _SITEID
            End Get
            Set
                _SITEID = value
            End Set
        End Property

        Public Property SITEREQUIRED() As Boolean?
            Get
                Return _SITEREQUIRED
            End Get
            Set
                _SITEREQUIRED = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CorrespondenceCodeAddForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Reads each field by name through TryGetValueForPropertyAssignment and writes the
        ''' property only when the lookup succeeds, so fields absent from the item keep their
        ''' present values. A Nothing item changes nothing.
        ''' </summary>
        Friend Sub SetValues(
            ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi Is Nothing Then Return

            Dim value As Object = Nothing
            Dim dfValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim NAME As String = Nothing
            NAME = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", NAME) Then
                Me.NAME = NAME
            End If

            Dim DESCRIPTION As String = Nothing
            DESCRIPTION = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", DESCRIPTION) Then
                Me.DESCRIPTION = DESCRIPTION
            End If

            ' The Guid locals are non-nullable to suit the typed lookup. Their starting Guid.Empty
            ' is copied into the nullable property only when the lookup succeeds, so a missing
            ' field stays Nothing rather than becoming an empty Guid.
            Dim CATEGORYCODEID As System.Guid = Nothing
            CATEGORYCODEID = Nothing
            If dfi.TryGetValueForPropertyAssignment("CATEGORYCODEID", CATEGORYCODEID) Then
                Me.CATEGORYCODEID = CATEGORYCODEID
            End If

            Dim SITEID As System.Guid = Nothing
            SITEID = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEID", SITEID) Then
                Me.SITEID = SITEID
            End If

            ' Assigning Nothing to a Boolean gives False, but as with the others that value
            ' reaches the property only after a successful read.
            Dim SITEREQUIRED As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", SITEREQUIRED) Then
                Me.SITEREQUIRED = SITEREQUIRED
            End If

        End Sub

        ''' <summary>
        ''' Creates a new item on each call and boxes each property into value before passing it by
        ''' field name. A nullable property holding Nothing boxes to a null reference, while a set
        ''' Guid boxes as a plain Guid.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim value As Object = Nothing
            value = Me.NAME
            ' stringValue
            dfi.SetValueIfNotNull("NAME", value)

            value = Me.DESCRIPTION
            ' stringValue
            dfi.SetValueIfNotNull("DESCRIPTION", value)

            value = Me.CATEGORYCODEID
            ' guidValue
            dfi.SetValueIfNotNull("CATEGORYCODEID", value)

            value = Me.SITEID
            ' guidValue
            dfi.SetValueIfNotNull("SITEID", value)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
