' Holds the eight values of an individual alias add form and converts them between typed
' properties and a DataFormItem. On load, the reply's DataFormItem goes through SetValues, which
' reads each field by its upper-case name and assigns it only when the read succeeds. On save,
' ToDataFormItem calls BuildDataFormItemForSave, which writes every property back under the same
' name. The name strings in SetValues and BuildDataFormItemForSave must stay identical, or a field
' loads but never saves, or the reverse. DataFormInstanceID ties this data to the spec id exposed
' by IndividualAliasAddForm.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.Alias

    <System.CodeDom.Compiler.GeneratedCode("SyneTro", "2010.7.1.0")>
    Public NotInheritable Class IndividualAliasAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' The code-id fields are Nullable(Of Guid), so Nothing (never read or assigned) stays
        ''' distinct from Guid.Empty; the name fields are plain strings whose unset value is
        ''' Nothing.
        ''' </summary>
        Private _ALIASTYPECODEID As System.Nullable(Of System.Guid)
        Private _KEYNAME As String
        Private _FIRSTNAME As String
        Private _MIDDLENAME As String
        Private _TITLECODEID As System.Nullable(Of System.Guid)
        Private _TITLE2CODEID As System.Nullable(Of System.Guid)
        Private _SUFFIXCODEID As System.Nullable(Of System.Guid)
        Private _SUFFIX2CODEID As System.Nullable(Of System.Guid)

        
        Public Sub New()
            ' primarily for XML Serialization
        End Sub

        
        ''' <summary>
        ''' Load-path constructor: when reply or its DataFormItem is Nothing, no values are read and
        ''' every property stays Nothing.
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
        ''' The XML string is handed straight to SetValuesFromDataFormItem, so parsing it is left to
        ''' that call.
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

        
        Public Property FIRSTNAME() As String
            Get
                Return Me._FIRSTNAME
            End Get
            Set
                Me._FIRSTNAME = Value
            End Set
        End Property

        
        Public Property MIDDLENAME() As String
            Get
                Return Me._MIDDLENAME
            End Get
            Set
                Me._MIDDLENAME = Value
            End Set
        End Property

        
        Public Property TITLECODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._TITLECODEID
            End Get
            Set
                Me._TITLECODEID = Value
            End Set
        End Property

        
        Public Property TITLE2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._TITLE2CODEID
            End Get
            Set
                Me._TITLE2CODEID = Value
            End Set
        End Property

        
        Public Property SUFFIXCODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SUFFIXCODEID
            End Get
            Set
                Me._SUFFIXCODEID = Value
            End Set
        End Property

        
        Public Property SUFFIX2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SUFFIX2CODEID
            End Get
            Set
                Me._SUFFIX2CODEID = Value
            End Set
        End Property

        
        ''' <summary>
        ''' Returns the spec id of IndividualAliasAddForm, so this data and that form refer to the
        ''' same form spec.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.[Alias].IndividualAliasAddForm.SpecId
            End Get
        End Property

        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function

        
        ''' <summary>
        ''' Nothing is ignored, so an absent item leaves the object unchanged; each property is
        ''' overwritten only when TryGetValueForPropertyAssignment returns True. For example, an
        ''' item holding KEYNAME but no FIRSTNAME updates KEYNAME and leaves FIRSTNAME at its
        ''' earlier value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi Is Nothing Then
                Return
            End If
            Dim val As Object = Nothing
            Dim fieldVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempString As String = Nothing
            Dim tempGuid As System.Guid = System.Guid.Empty
            ' The Guid read into tempGuid widens to Nullable(Of Guid) on assignment, so a
            ' successful read always gives the property a value, even Guid.Empty.
            If (dfi.TryGetValueForPropertyAssignment("ALIASTYPECODEID", tempGuid) = True) Then
                Me.ALIASTYPECODEID = tempGuid
            End If
            ' Each temporary is reset before the next read so that every call starts from a fresh
            ' value, not the previous field's result.
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("KEYNAME", tempString) = True) Then
                Me.KEYNAME = tempString
            End If
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("FIRSTNAME", tempString) = True) Then
                Me.FIRSTNAME = tempString
            End If
            tempString = Nothing
            If (dfi.TryGetValueForPropertyAssignment("MIDDLENAME", tempString) = True) Then
                Me.MIDDLENAME = tempString
            End If
            tempGuid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("TITLECODEID", tempGuid) = True) Then
                Me.TITLECODEID = tempGuid
            End If
            tempGuid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", tempGuid) = True) Then
                Me.TITLE2CODEID = tempGuid
            End If
            tempGuid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", tempGuid) = True) Then
                Me.SUFFIXCODEID = tempGuid
            End If
            tempGuid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", tempGuid) = True) Then
                Me.SUFFIX2CODEID = tempGuid
            End If
        End Sub

        
        ''' <summary>
        ''' Builds a new item on every call. Each property is boxed into val as Object first, and a
        ''' Nullable(Of Guid) with no value boxes to Nothing, so unset Guid and string fields both
        ''' reach SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim i As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.ALIASTYPECODEID
            i.SetValueIfNotNull("ALIASTYPECODEID", val)
            val = Me.KEYNAME
            i.SetValueIfNotNull("KEYNAME", val)
            val = Me.FIRSTNAME
            i.SetValueIfNotNull("FIRSTNAME", val)
            val = Me.MIDDLENAME
            i.SetValueIfNotNull("MIDDLENAME", val)
            val = Me.TITLECODEID
            i.SetValueIfNotNull("TITLECODEID", val)
            val = Me.TITLE2CODEID
            i.SetValueIfNotNull("TITLE2CODEID", val)
            val = Me.SUFFIXCODEID
            i.SetValueIfNotNull("SUFFIXCODEID", val)
            val = Me.SUFFIX2CODEID
            i.SetValueIfNotNull("SUFFIX2CODEID", val)
            Return i
        End Function

        
        ''' <summary>
        ''' The override routes base-class callers through SetValues, so both the constructors and
        ''' this entry point fill the properties the same way.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
