' Holds the two values of an organization alias add form: an alias type code id and a key name.
' These values move between typed properties and a DataFormItem. On load, a reply's DataFormItem
' is read by SetValues, which assigns each field only when it is found under its upper-case name.
' On save, ToDataFormItem builds a fresh item through BuildDataFormItemForSave, using the same two
' names. DataFormInstanceID returns OrganizationAliasAddForm.SpecId, which links this data to that
' form.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.Alias

    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class OrganizationAliasAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Nullable, so an alias type that was never read or set stays Nothing rather than
        ''' Guid.Empty.
        ''' </summary>
        Private _ALIASTYPECODEID As System.Nullable(Of System.Guid)
        Private _KEYNAME As String

        
        Public Sub New()
            ' primarily for XML Serialization
        End Sub

        
        ''' <summary>
        ''' When reply or its DataFormItem is Nothing, both properties stay Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dfi)
        End Sub

        
        ''' <summary>
        ''' The XML string is passed to SetValuesFromDataFormItem, and parsing is left to that call.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        
        Public Property ALIASTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ALIASTYPECODEID
            End Get
            Set
                Me._ALIASTYPECODEID = Value
            End Set
        End Property

        
        Public Property KEYNAME() As String
            Get
                Return Me._KEYNAME
            End Get
            Set
                Me._KEYNAME = Value
            End Set
        End Property

        
        ''' <summary>
        ''' Returns the same spec id that OrganizationAliasAddForm uses to create load requests.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].OrganizationAliasAddForm.SpecId
            End Get
        End Property

        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        
        ''' <summary>
        ''' A Nothing item is a no-op. A field that the item lacks keeps its current value, because
        ''' assignment happens only when the read returns True.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi Is Nothing Then
                Return
            End If
            Dim val As Object = Nothing
            Dim fieldVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempString As String = Nothing
            Dim tempGuid As System.Guid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ALIASTYPECODEID", tempGuid) = True) Then
                Me.ALIASTYPECODEID = tempGuid
            End If
            ' The reset gives the KEYNAME read a fresh starting value.
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("KEYNAME", tempString) = True) Then
                Me.KEYNAME = tempString
            End If
        End Sub

        
        ''' <summary>
        ''' Boxing ALIASTYPECODEID into Object turns an empty Nullable into Nothing, so both fields
        ''' reach SetValueIfNotNull in the same form.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim i As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.ALIASTYPECODEID
            i.SetValueIfNotNull("ALIASTYPECODEID", val)
            val = Me.KEYNAME
            i.SetValueIfNotNull("KEYNAME", val)
            Return i
        End Function

        
        ''' <summary>
        ''' Delegates to SetValues, so callers of the base class fill the same two properties.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
