' Carries the batch design form's values as typed properties and moves them between those
' properties and a DataFormItem. SetValues, called from the constructors and the
' SetValuesFromDataFormItem override, copies each key the item supplies and leaves the rest
' untouched. BuildDataFormItemForSave, called by ToDataFormItem, writes only BATCHFIELDS and
' CREATECUSTOMBATCH into a new item. The form identity comes from BatchDesignEdit.SpecId, the same
' ID BatchDesignEdit uses when it requests this data.
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchDesignEditData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region "Field Variable Declarations"
        Private _BATCHFIELDS As String
        Private _FORMMETADATA As String
        Private _BATCHSPEC As String
        ''' <summary>
        ''' Filled from the item key DATAFORMINSTANCEID. VB names are case-insensitive, so this
        ''' value needs a different property name from the DataFormInstanceID override.
        ''' </summary>
        Private _DATAFORMINSTANCEIDFIELD As System.Nullable(Of System.Guid)
        Private _BATCHNUMBER As String
        Private _CUSTOMBATCH As System.Nullable(Of Boolean)
        Private _BATCHTEMPLATEID As System.Nullable(Of System.Guid)
        Private _CREATECUSTOMBATCH As System.Nullable(Of Boolean)

#End Region


#Region "Constructors"
        ''' <summary>
        ''' Creates an empty instance with no record ID; all properties read as Nothing until set.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' The record ID comes from request, so request must not be Nothing. A Nothing reply or
        ''' reply item only leaves the properties unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Builds from an existing item without a record ID. A Nothing item gives an empty
        ''' instance, because SetValues itself would dereference it.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Hands the serialized item to the base class's string overload. Only the DataFormItem
        ''' overload is overridden here, and it leads to SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region


#Region "Property Declarations"
        Public Property BATCHFIELDS() As String
            Get
                Return _BATCHFIELDS
            End Get

            Set(ByVal value As String)
                _BATCHFIELDS = value
            End Set
        End Property

        Public Property FORMMETADATA() As String
            Get
                Return _FORMMETADATA
            End Get

            Set(ByVal value As String)
                _FORMMETADATA = value
            End Set
        End Property

        Public Property BATCHSPEC() As String
            Get
                Return _BATCHSPEC
            End Get

            Set(ByVal value As String)
                _BATCHSPEC = value
            End Set
        End Property

        Public Property DATAFORMINSTANCEIDFIELD() As System.Nullable(Of System.Guid)
            Get
                Return _DATAFORMINSTANCEIDFIELD
            End Get

            Set(ByVal value As System.Nullable(Of System.Guid))
                _DATAFORMINSTANCEIDFIELD = value
            End Set
        End Property

        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get

            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property

        Public Property CUSTOMBATCH() As System.Nullable(Of Boolean)
            Get
                Return _CUSTOMBATCH
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _CUSTOMBATCH = value
            End Set
        End Property

        Public Property BATCHTEMPLATEID() As System.Nullable(Of System.Guid)
            Get
                Return _BATCHTEMPLATEID
            End Get

            Set(ByVal value As System.Nullable(Of System.Guid))
                _BATCHTEMPLATEID = value
            End Set
        End Property

        Public Property CREATECUSTOMBATCH() As System.Nullable(Of Boolean)
            Get
                Return _CREATECUSTOMBATCH
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _CREATECUSTOMBATCH = value
            End Set
        End Property

#End Region


#Region "Base Class Overrides"
        ''' <summary>
        ''' Always BatchDesignEdit.SpecId. It does not depend on DATAFORMINSTANCEIDFIELD, which only
        ''' records what the loaded item contained.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return BatchDesignEdit.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function
#End Region


#Region "Private Routines"
        ''' <summary>
        ''' Copies each key found in dfi into its property. A missing key leaves its property as it
        ''' was, so a second call merges into existing values. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim pValue As Object = Nothing
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim str As String = Nothing
            Dim gd As System.Guid = Nothing
            Dim bl As Boolean = False

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHFIELDS", str) Then
                BATCHFIELDS = str
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("FORMMETADATA", str) Then
                FORMMETADATA = str
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHSPEC", str) Then
                BATCHSPEC = str
            End If

            ' gd is reset before each Guid lookup so the previous key's value cannot carry over.
            ' Because gd is non-nullable, a successful lookup always gives the property a value.
            gd = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", gd) Then
                DATAFORMINSTANCEIDFIELD = gd
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", str) Then
                BATCHNUMBER = str
            End If

            ' Assigning Nothing to a Boolean stores False. After a successful lookup, CUSTOMBATCH
            ' holds True or False, never Nothing.
            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("CUSTOMBATCH", bl) Then
                CUSTOMBATCH = bl
            End If

            gd = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", gd) Then
                BATCHTEMPLATEID = gd
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATECUSTOMBATCH", bl) Then
                CREATECUSTOMBATCH = bl
            End If


        End Sub

        ''' <summary>
        ''' Writes into a new item, so only BATCHFIELDS and CREATECUSTOMBATCH are saved. The other
        ''' six properties are load-only here. An unset CREATECUSTOMBATCH boxes to Nothing through
        ''' propValue.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dataFormItem As DataFormItem = New DataFormItem
            Dim propValue As Object = Nothing

            propValue = BATCHFIELDS
            dataFormItem.SetValueIfNotNull("BATCHFIELDS", propValue)

            propValue = CREATECUSTOMBATCH
            dataFormItem.SetValueIfNotNull("CREATECUSTOMBATCH", propValue)

            Return dataFormItem
        End Function

        ''' <summary>
        ''' The base class loads through the same SetValues path as the constructors, without a
        ''' Nothing check.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class
End Namespace
