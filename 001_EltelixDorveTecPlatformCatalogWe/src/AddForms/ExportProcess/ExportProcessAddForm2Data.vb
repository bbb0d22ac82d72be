' Holds the seven values of an add form and converts them to and from a DataFormItem, with each
' value keyed by its upper-case field name. Every constructor that takes input, and
' SetValuesFromDataFormItem, ends in SetValues. ToDataFormItem sends the current values back out.
' DataFormInstanceID ties the data to the form by returning the shared SpecId of
' ExportProcessAddForm2.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.ExportProcess

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportProcessAddForm2Data
        Inherits Eltelix.DorveTec.WebApi.AddFormData

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A Nothing reply, or a reply with no DataFormItem, leaves every property at Nothing
        ''' rather than throwing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebApi.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebApi.ServiceProxy.DataFormLoadRequest)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' The String argument binds to the SetValuesFromDataFormItem overload inherited from
        ''' AddFormData, because the override in this class takes a DataFormItem.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

#End Region

#Region "public properties"

        ''' <summary>
        ''' The Guid properties are Nullable, so a field missing from the loaded item leaves the
        ''' property Nothing instead of an empty Guid.
        ''' </summary>
        Public Property ADHOCQUERYID() As System.Nullable(Of System.Guid)

        Public Property SMARTQUERYINSTANCEID() As System.Nullable(Of System.Guid)

        Public Property NAME() As System.String

        Public Property DESCRIPTION() As System.String

        Public Property SELECTIONID() As System.Nullable(Of System.Guid)

        Public Property EXPORTDEFINITIONID() As System.Nullable(Of System.Guid)

        Public Property SITEID() As System.Nullable(Of System.Guid)

#End Region

#Region "Overridden properties"

        ''' <summary>
        ''' Overrides the base class to return the ID of the form Spec that this Data class is associated with.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ExportProcessAddForm2.SpecId
            End Get
        End Property

#End Region

#Region "overridden methods"

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

#End Region

#Region "helper methods"

        ''' <summary>
        ''' Only fields that TryGetValueForPropertyAssignment reports as found are copied. A
        ''' property whose field is absent keeps its current value, so calling this on a filled
        ''' instance merges values rather than replacing them.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            If dfi Is Nothing Then
                Return
            End If

            Dim value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As Guid = Nothing

            If dfi.TryGetValueForPropertyAssignment("ADHOCQUERYID", guidValue) Then Me.ADHOCQUERYID = guidValue

            If dfi.TryGetValueForPropertyAssignment("SMARTQUERYINSTANCEID", guidValue) Then Me.SMARTQUERYINSTANCEID = guidValue

            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then Me.NAME = strValue

            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then Me.DESCRIPTION = strValue

            If dfi.TryGetValueForPropertyAssignment("SELECTIONID", guidValue) Then Me.SELECTIONID = guidValue

            If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITIONID", guidValue) Then Me.EXPORTDEFINITIONID = guidValue

            If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then Me.SITEID = guidValue

        End Sub

        ''' <summary>
        ''' Each call builds a new DataFormItem, so edits to the returned item never reach this
        ''' object. value is an Object, so every Nullable(Of Guid) is boxed: one holding no value
        ''' arrives at SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()

            Dim value As Object = Nothing

            value = ADHOCQUERYID
            dfi.SetValueIfNotNull("ADHOCQUERYID", value)

            value = SMARTQUERYINSTANCEID
            dfi.SetValueIfNotNull("SMARTQUERYINSTANCEID", value)

            value = NAME
            dfi.SetValueIfNotNull("NAME", value)

            value = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", value)

            value = SELECTIONID
            dfi.SetValueIfNotNull("SELECTIONID", value)

            value = EXPORTDEFINITIONID
            dfi.SetValueIfNotNull("EXPORTDEFINITIONID", value)

            value = SITEID
            dfi.SetValueIfNotNull("SITEID", value)

            Return dfi
        End Function

        ''' <summary>
        ''' The keys written in BuildDataFormItemForSave match the keys read in SetValues, so all
        ''' seven properties can round-trip through ToDataFormItem and back.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#End Region

    End Class

End Namespace
