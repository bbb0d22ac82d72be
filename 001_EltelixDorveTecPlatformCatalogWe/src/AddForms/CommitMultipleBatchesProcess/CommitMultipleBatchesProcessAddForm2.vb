' Holds the data for an add form that commits several batches at once, plus helpers that turn its
' commit choice into display text and back. CommitMultipleBatchesProcessAddForm2 builds a load
' request keyed by its SpecId and asks DataFormServices to return a
' CommitMultipleBatchesProcessAddForm2Data. Values enter the data class through SetValues, which
' copies each recognised field from a DataFormItem. They leave through ToDataFormItem, which
' builds a new item for saving. DataFormInstanceID returns the same SpecId, so loaded and saved
' data refer to one form. The Codes class converts between COMMITVALUES members and the strings
' shown in a list.
Imports System
Imports System.Collections.Generic
Imports System.Xml.Serialization

Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ValidationParameters
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.WebAPI.AddForms

Namespace AddForms.CommitMultipleBatchesProcess

    ''' <summary>
    ''' Shared helpers only; the private constructor stops anyone from creating an instance.
    ''' </summary>
    Public NotInheritable Class CommitMultipleBatchesProcessAddForm2Codes

        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The list order follows the enum values, so entry 0 maps to All_Committable_Batches (0)
        ''' and entry 1 maps to Selected_Batches (1). A list index can therefore be cast straight to
        ''' COMMITVALUES.
        ''' </summary>
        Public Shared Function COMMITVALUES_GetList() As String()
            Dim list(1) As String
            list(0) = "All committable batches"
            list(1) = "Selected batches"
            Return list
        End Function

        ''' <summary>
        ''' Only the two exact strings returned by COMMITVALUES_GetList are accepted. Any other
        ''' text, Nothing included, ends in an ArgumentOutOfRangeException rather than a default
        ''' member.
        ''' </summary>
        Public Shared Function COMMITVALUES_GetId(description As String) As CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES
            Select Case description
                Case "All committable batches"
                    Return CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES.All_Committable_Batches
                Case "Selected batches"
                    Return CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES.Selected_Batches
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Unlike COMMITVALUES_GetId, this does not throw. An id outside the two named members,
        ''' such as COMMITVALUES 5 cast from a stored byte, returns String.Empty.
        ''' </summary>
        Public Shared Function COMMITVALUES_GetDescription(id As CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES) As String
            Select Case id
                Case CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES.All_Committable_Batches
                    Return "All committable batches"
                Case CommitMultipleBatchesProcessAddForm2Data.COMMITVALUES.Selected_Batches
                    Return "Selected batches"
                Case Else
                    Return String.Empty
            End Select
        End Function

    End Class

End Namespace


Namespace AddForms.CommitMultipleBatchesProcess

    '''<summary>
    '''Provides access to the Form Data for CommitMultipleBatchesProcessAddForm2
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CommitMultipleBatchesProcessAddForm2

        ''' <summary>
        ''' The form identity shared by CreateLoadRequest and the data class's DataFormInstanceID.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        Private Sub New()

            MyBase.New()

        End Sub


        ''' <summary>
        '''The Data Form Instance ID of the CommitMultipleBatchesProcessAddForm2
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        '''Creates a <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest"/> to send to the <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormService"/>.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest

            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)

        End Function

        ''' <summary>
        '''Loads data for the <see cref="CommitMultipleBatchesProcessAddForm2_CS"/>.
        ''' </summary>

        <System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Usage", "CA2214:DoNotCallOverridableMethodsInConstructors")>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As CommitMultipleBatchesProcessAddForm2Data

            ' Convenience overload that builds the default request for this form, then uses the
            ' two-argument overload. Callers who need to adjust the request first can call
            ' CreateLoadRequest and pass the result themselves.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)

        End Function

        ''' <summary>
        ''' The typed GetFormData call decides which data class receives the reply.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As CommitMultipleBatchesProcessAddForm2Data
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CommitMultipleBatchesProcessAddForm2Data)(provider, request)

        End Function

    End Class

End Namespace


Namespace AddForms.CommitMultipleBatchesProcess

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CommitMultipleBatchesProcessAddForm2Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        ''' <summary>
        ''' The stored value is an Integer, but SetValues reads COMMIT as a Byte and casts it.
        ''' Values above 255 therefore cannot arrive through SetValues.
        ''' </summary>
        Public Enum COMMITVALUES As Integer
            All_Committable_Batches = 0
            Selected_Batches = 1
        End Enum

        Private _NAME As String
        Private _DESCRIPTION As String
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Defaults to committing every committable batch, and is kept when a loaded item has no
        ''' COMMIT entry.
        ''' </summary>
        Private _COMMIT As COMMITVALUES = COMMITVALUES.All_Committable_Batches
        'This field contains the ID of the output selection, if output selections are enabled. This varies per site. 
        Private _SELECTIONID As System.Nullable(Of System.Guid)
        'This boolean indicates whether to create an output selection of result records, if output selections are enabled. This varies per site. 
        Private _CREATEOUTPUTSELECTION As System.Nullable(Of Boolean) = False
        'This boolean indicates whether to create an exception batch from rejected transactions 
        Private _CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean) = False
        'Obselete 
        Private _PURGEBATCHES As System.Nullable(Of Boolean) = False
        'This boolean indicates whether to create a batch control report. This varies per site. 
        Private _CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean) = False
        Private _SITEID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Default constructor. 
        ''' </summary>
        Public Sub New()
            ' Field initializers run right after MyBase.New. This gives COMMIT its default and the
            ' four flags False, while the name, description and ID fields stay Nothing.
            MyBase.New()
        End Sub


        ''' <summary>
        '''Constructor that accepts a loaded <see cref="Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply"/>.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' The request argument is not used here. Only the reply decides what gets copied.
            MyBase.New()

            ' With no reply or no DataFormItem, the object keeps the defaults set by the field
            ' initializers instead of failing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' A Nothing item is allowed: SetValues returns at once, so only the defaults apply.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()

            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()

            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME As String
            Get
                Return _NAME
            End Get
            Set(value As String)
                _NAME = value
            End Set
        End Property

        Public Property DESCRIPTION As String
            Get
                Return _DESCRIPTION
            End Get
            Set(value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property RECORDTYPEID As System.Nullable(Of System.Guid)
            Get
                Return _RECORDTYPEID
            End Get
            Set(value As System.Nullable(Of System.Guid))
                _RECORDTYPEID = value
            End Set
        End Property

        Public Property COMMIT As COMMITVALUES
            Get
                Return _COMMIT
            End Get
            Set(value As COMMITVALUES)
                _COMMIT = value
            End Set
        End Property

        'This field contains the ID of the output selection, if output selections are enabled. This varies per site. 		
        Public Property SELECTIONID As System.Nullable(Of System.Guid)
            Get
                Return _SELECTIONID
            End Get
            Set(value As System.Nullable(Of System.Guid))
                _SELECTIONID = value
            End Set
        End Property

        'This boolean indicates whether to create an output selection of result records, if output selections are enabled. This varies per site. 		
        Public Property CREATEOUTPUTSELECTION As System.Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTSELECTION
            End Get
            Set(value As System.Nullable(Of Boolean))
                _CREATEOUTPUTSELECTION = value
            End Set
        End Property

        'This boolean indicates whether to create an exception batch from rejected transactions 		
        Public Property CREATEEXCEPTIONBATCHES As System.Nullable(Of Boolean)
            Get
                Return _CREATEEXCEPTIONBATCHES
            End Get
            Set(value As System.Nullable(Of Boolean))
                _CREATEEXCEPTIONBATCHES = value
            End Set
        End Property

        'Obselete 		
        Public Property PURGEBATCHES As System.Nullable(Of Boolean)
            Get
                Return _PURGEBATCHES
            End Get
            Set(value As System.Nullable(Of Boolean))
                _PURGEBATCHES = value
            End Set
        End Property

        'This boolean indicates whether to create a batch control report. This varies per site. 		
        Public Property CREATEBATCHCONTROLREPORTS As System.Nullable(Of Boolean)
            Get
                Return _CREATEBATCHCONTROLREPORTS
            End Get
            Set(value As System.Nullable(Of Boolean))
                _CREATEBATCHCONTROLREPORTS = value
            End Set
        End Property

        Public Property SITEID As System.Nullable(Of System.Guid)
            Get
                Return _SITEID
            End Get
            Set(value As System.Nullable(Of System.Guid))
                _SITEID = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Ties this data to CommitMultipleBatchesProcessAddForm2, so the base class can
                ' tell which form the values belong to.
                Return CommitMultipleBatchesProcessAddForm2.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies field by field and changes a property only when TryGetValueForPropertyAssignment
        ''' returns True. Keys missing from dfi leave the current values, and defaults, untouched.
        ''' Calling this again on a filled object updates only the keys present.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

            If dfi Is Nothing Then
                Exit Sub
            End If

            Dim tempKindOf As Object = Nothing
            Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempStr As String = Nothing
            Dim tempDateTime As System.Nullable(Of System.DateTime)
            Dim tempBool As Boolean
            Dim tempByte As Byte
            Dim tempGuid As Guid

            ' Each temporary is reset before every lookup, so a value read for one field cannot
            ' carry over into the next.
            tempStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", tempStr) Then
                NAME = tempStr
            End If
            tempStr = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempStr) Then
                DESCRIPTION = tempStr
            End If
            tempGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", tempGuid) Then
                RECORDTYPEID = tempGuid
            End If
            ' The item holds the choice as a byte. For example, byte 1 becomes Selected_Batches.
            ' Values not in the enum are cast without a check and become unnamed COMMITVALUES
            ' numbers.
            tempByte = 0
            If dfi.TryGetValueForPropertyAssignment("COMMIT", tempByte) Then
                COMMIT = CType(tempByte, COMMITVALUES)
            End If
            tempGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SELECTIONID", tempGuid) Then
                SELECTIONID = tempGuid
            End If
            ' Each flag is copied as a plain Boolean and stored into its Nullable property, so a
            ' loaded flag is never Nothing.
            tempBool = False
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTSELECTION", tempBool) Then
                CREATEOUTPUTSELECTION = tempBool
            End If
            tempBool = False
            If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCHES", tempBool) Then
                CREATEEXCEPTIONBATCHES = tempBool
            End If
            tempBool = False
            If dfi.TryGetValueForPropertyAssignment("PURGEBATCHES", tempBool) Then
                PURGEBATCHES = tempBool
            End If
            tempBool = False
            If dfi.TryGetValueForPropertyAssignment("CREATEBATCHCONTROLREPORTS", tempBool) Then
                CREATEBATCHCONTROLREPORTS = tempBool
            End If
            ' SITEID is read last and written last, like the other fields it follows, so the names
            ' used for loading and saving stay in step.
            tempGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid) Then
                SITEID = tempGuid
            End If

        End Sub

        ''' <summary>
        ''' Builds a new item each time from the current property values. Only the keys listed here
        ''' are written, so RECORDTYPEID is not included, though SetValues loads it.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim returnValue As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            ' Values go through an Object so that a Nullable with no value boxes to Nothing, which
            ' SetValueIfNotNull then skips. For example, an unset SELECTIONID adds no SELECTIONID
            ' entry.
            Dim val As Object = Nothing
            val = Me.NAME
            returnValue.SetValueIfNotNull("NAME", val)
            val = Me.DESCRIPTION
            returnValue.SetValueIfNotNull("DESCRIPTION", val)
            ' COMMIT is a non-nullable enum, so it is written every time, even when it still holds
            ' its default.
            val = Me.COMMIT
            returnValue.SetValueIfNotNull("COMMIT", val)
            val = Me.SELECTIONID
            returnValue.SetValueIfNotNull("SELECTIONID", val)
            val = Me.CREATEOUTPUTSELECTION
            returnValue.SetValueIfNotNull("CREATEOUTPUTSELECTION", val)
            val = Me.CREATEEXCEPTIONBATCHES
            returnValue.SetValueIfNotNull("CREATEEXCEPTIONBATCHES", val)
            val = Me.PURGEBATCHES
            returnValue.SetValueIfNotNull("PURGEBATCHES", val)
            val = Me.CREATEBATCHCONTROLREPORTS
            returnValue.SetValueIfNotNull("CREATEBATCHCONTROLREPORTS", val)
            val = Me.SITEID
            returnValue.SetValueIfNotNull("SITEID", val)
            Return returnValue
        End Function

        ''' <summary>
        ''' The base class reaches SetValues through this override. The public constructors use the
        ''' same path as the load reply.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
