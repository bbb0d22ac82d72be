' Holds the two values of the alternate lookup id add form: a type code id and the lookup id text.
' These values move between typed properties and a DataFormItem. SetValues reads each field by its
' upper-case name and assigns it only when the read succeeds. BuildDataFormItemForSave writes both
' properties into a new item for ToDataFormItem. Both methods must use the same name strings for a
' field to make the round trip. DataFormInstanceID returns AlternateLookupIDAddForm.SpecId, which
' ties this data to that form.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.AlternateLookupID

    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class AlternateLookupIDAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' Nullable, so Nothing means no type was read or set, which is distinct from Guid.Empty.
        ''' </summary>
        Private _ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of System.Guid)
        Private _ALTERNATELOOKUPID As String

        
        Public Sub New()
            ' primarily for XML Serialization
        End Sub

        
        ''' <summary>
        ''' Load-path constructor: a missing reply or DataFormItem leaves both properties Nothing.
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
        ''' The XML text goes to SetValuesFromDataFormItem, and parsing is left to that call.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        
        Public Property ALTERNATELOOKUPIDTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._ALTERNATELOOKUPIDTYPECODEID
            End Get
            Set
                Me._ALTERNATELOOKUPIDTYPECODEID = Value
            End Set
        End Property

        
        Public Property ALTERNATELOOKUPID() As String
            Get
                Return Me._ALTERNATELOOKUPID
            End Get
            Set
                Me._ALTERNATELOOKUPID = Value
            End Set
        End Property

        
        ''' <summary>
        ''' Returns the spec id that AlternateLookupIDAddForm also uses to build its load requests.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.AlternateLookupID.AlternateLookupIDAddForm.SpecId
            End Get
        End Property

        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        
        ''' <summary>
        ''' Returns at once on Nothing. Otherwise each property changes only when
        ''' TryGetValueForPropertyAssignment returns True. An item that carries only
        ''' ALTERNATELOOKUPID updates that property and leaves the type code id as it was.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi Is Nothing Then
                Return
            End If
            Dim val As Object = Nothing
            Dim fieldVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempString As String = Nothing
            Dim tempGuid As System.Guid = System.Guid.Empty
            ' A successful Guid read always gives the Nullable property a value, including
            ' Guid.Empty.
            If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", tempGuid) = True) Then
                Me.ALTERNATELOOKUPIDTYPECODEID = tempGuid
            End If
            ' The reset gives the string read a fresh starting value.
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", tempString) = True) Then
                Me.ALTERNATELOOKUPID = tempString
            End If
        End Sub

        
        ''' <summary>
        ''' A new item is built on each call. An empty Nullable(Of Guid) boxes to Nothing in val, so
        ''' an unset type code id and an unset lookup id both reach SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim i As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.ALTERNATELOOKUPIDTYPECODEID
            i.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", val)
            val = Me.ALTERNATELOOKUPID
            i.SetValueIfNotNull("ALTERNATELOOKUPID", val)
            Return i
        End Function

        
        ''' <summary>
        ''' Delegates to SetValues, so base-class callers and the constructors fill the properties
        ''' the same way.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
