' Compiled only when Ssdm is not defined, this code supports a data form that merges two
' selections into one. A codes class converts between merge-type display strings and the
' MERGETYPECODEVALUES enum. A loader class builds and runs a load request for the form's fixed
' spec GUID. The data class holds the record type, name, description, both selection IDs, the
' merge type, an ID-set register ID and a query-designer flag. SetValues reads these from a
' DataFormItem, and BuildDataFormItemForSave writes them back under the same keys.
#If Not Ssdm Then

#Region " Imports "

Imports System

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.SelectionMerge
    ''' <summary>
    ''' Maps between display strings and merge-type enum values. The strings in GetList, GetId and
    ''' GetDescription must stay identical for the mappings to agree.
    ''' </summary>
    Public NotInheritable Class AdHocQueryMergeDataFormCodes
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Returns a new array on each call. Its order matches the enum values 0 to 4, so the item
        ''' at index 3, "Only in second", is Only_In_Second = 3.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetList() As String()
            Dim values() As String = {"Union", "Intersection", "Only in first", "Only in second", "Exclusive or"}
            Return values
        End Function
        ''' <summary>
        ''' The match is exact and case-sensitive, so "union" or "Union " throws
        ''' ArgumentOutOfRangeException instead of returning a value. Example: "Exclusive or"
        ''' returns Exclusive_Or, which is 4.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetId(ByVal description As String) As AdHocQueryMergeDataFormData.MERGETYPECODEVALUES
            Select Case description
                Case "Union"
                    Return AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Union
                Case "Intersection"
                    Return AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Intersection
                Case "Only in first"
                    Return AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Only_In_First
                Case "Only in second"
                    Return AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Only_In_Second
                Case "Exclusive or"
                    Return AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Exclusive_Or
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' This is the inverse of GetId for the five defined values. Any other integer cast to the
        ''' enum, such as 7, returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetDescription(ByVal id As AdHocQueryMergeDataFormData.MERGETYPECODEVALUES) As String
            Select Case id
                Case AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Union
                    Return "Union"
                Case AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Intersection
                    Return "Intersection"
                Case AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Only_In_First
                    Return "Only in first"
                Case AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Only_In_Second
                    Return "Only in second"
                Case AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Exclusive_Or
                    Return "Exclusive or"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryMergeDataForm
        
        ''' <summary>
        ''' The spec GUID that SpecId returns and that
        ''' AdHocQueryMergeDataFormData.DataFormInstanceID reads.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("{8670CE7D-476D-4BA8-802C-30E25F063C70}")
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the request unsent, so a caller can change it before calling the two-argument
        ''' LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As AdHocQueryMergeDataFormData
            Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As AdHocQueryMergeDataFormData
            ' GetFormData builds an AdHocQueryMergeDataFormData from the reply to this request.
            Return DataFormServices.GetFormData(Of AdHocQueryMergeDataFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryMergeDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)

        Private _NAME As String

        Private _DESCRIPTION As String

        Private _SELECTIONID1 As System.Nullable(Of System.Guid)

        Private _SELECTIONID2 As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' The merge type starts as Union (0) unless it is assigned or loaded. Because it is not
        ''' nullable, it always has some value.
        ''' </summary>
        Private _MERGETYPECODE As AdHocQueryMergeDataFormData.MERGETYPECODEVALUES = AdHocQueryMergeDataFormData.MERGETYPECODEVALUES.Union
        
        ''' <summary>
        ''' The numbers 0 to 4 are the codes read from and written to the DataFormItem. Changing
        ''' them changes what stored codes mean.
        ''' </summary>
        Public Enum MERGETYPECODEVALUES
            Union = 0
            Intersection = 1
            Only_In_First = 2
            Only_In_Second = 3
            Exclusive_Or = 4
        End Enum

        Private _IDSETREGISTERID As System.Nullable(Of System.Guid)

        ''' <summary>
        ''' Starts as False rather than Nothing, so a new object carries False for this flag until
        ''' it is changed.
        ''' </summary>
        Private _USEINQUERYDESIGNER As System.Nullable(Of Boolean) = False

        Public Sub New()
            MyBase.New
        End Sub

        Friend Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            ' Only a non-Nothing reply that has a DataFormItem fills the properties; otherwise the
            ' defaults stay, including Union and False.
            If ((Not (reply) Is Nothing) _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._RECORDTYPEID
            End Get
            Set
                Me._RECORDTYPEID = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        Public Property SELECTIONID1() As System.Nullable(Of System.Guid)
            Get
                Return Me._SELECTIONID1
            End Get
            Set
                Me._SELECTIONID1 = value
            End Set
        End Property
        
        Public Property SELECTIONID2() As System.Nullable(Of System.Guid)
            Get
                Return Me._SELECTIONID2
            End Get
            Set
                Me._SELECTIONID2 = value
            End Set
        End Property
        
        Public Property MERGETYPECODE() As AdHocQueryMergeDataFormData.MERGETYPECODEVALUES
            Get
                Return Me._MERGETYPECODE
            End Get
            Set
                Me._MERGETYPECODE = value
            End Set
        End Property
        
        Public Property IDSETREGISTERID() As System.Nullable(Of System.Guid)
            Get
                Return Me._IDSETREGISTERID
            End Get
            Set
                Me._IDSETREGISTERID = value
            End Set
        End Property

        Public Property USEINQUERYDESIGNER() As System.Nullable(Of Boolean)
            Get
                Return Me._USEINQUERYDESIGNER
            End Get
            Set
                Me._USEINQUERYDESIGNER = value
            End Set
        End Property

        ''' <summary>
        ''' Ties this data object to AdHocQueryMergeDataForm's spec GUID.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return AdHocQueryMergeDataForm.SpecId
            End Get
        End Property

        #Region " Data Population "

        ''' <summary>
        ''' Create a DataFormItem object from the current instance state of this data class.
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Add all of the fields. 
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Sets this data class's state from a DataFormItem object.
        ''' </summary>
        ''' <param name="dfi">The DataFormItem representing the state of this instance.</param>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item leaves every property, and its default, unchanged.
            If (dfi Is Nothing) Then
                Return
            End If
            
            Dim tempObject As System.Object = Nothing
            Dim tempField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            
            Dim tempValueString As System.String = Nothing
            Dim tempValueGuid As System.Guid = System.Guid.Empty
            Dim tempValueDateTime As System.Nullable(Of System.DateTime) = Nothing
            Dim tempValueInt32 As Int32 = 0
            Dim tempValueDecimal As Decimal = 0.0
            Dim tempValueDouble As Double = 0.0
            Dim tempValueBoolean As Boolean = False
             
            ' Each scratch value is reset before its lookup, and a property is assigned only when
            ' the lookup succeeds. A missing field therefore keeps the current value.
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECORDTYPEID", tempValueGuid) Then
                RECORDTYPEID = tempValueGuid
            End If
             
            tempValueString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", tempValueString) Then
                NAME = tempValueString
            End If
             
            tempValueString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempValueString) Then
                DESCRIPTION = tempValueString
            End If
            
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SELECTIONID1", tempValueGuid) Then
                SELECTIONID1 = tempValueGuid
            End If
            
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SELECTIONID2", tempValueGuid) Then
                SELECTIONID2 = tempValueGuid
            End If
            
            ' The merge code is read as a Byte and then cast to the enum. A stored value outside 0
            ' to 4, for example 9, becomes an enum value with no name, and GetDescription turns it
            ' into String.Empty.
            Dim tempEnumMERGETYPECODE As System.Byte = 0
            If dfi.TryGetValueForPropertyAssignment("MERGETYPECODE", tempEnumMERGETYPECODE) Then
                MERGETYPECODE = CType(tempEnumMERGETYPECODE, AdHocQueryMergeDataFormData.MERGETYPECODEVALUES)
            End If
            
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", tempValueGuid) Then
                IDSETREGISTERID = tempValueGuid
            End If

            ' Reads the flag into a plain Boolean and then stores it in the nullable property, so
            ' a successful lookup always leaves a value, True or False.
            tempValueBoolean = False
            If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", tempValueBoolean) Then
                USEINQUERYDESIGNER = tempValueBoolean
            End If

        End Sub

        ''' <summary>
        ''' Writes the eight fields in a fixed order. Nullable GUIDs with no value, and strings that
        ''' are Nothing, reach SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tempObject As System.Object = Nothing
            
            tempObject = Me.RECORDTYPEID
            dfi.SetValueIfNotNull("RECORDTYPEID", tempObject)
            
            tempObject = Me.NAME
            dfi.SetValueIfNotNull("NAME", tempObject)
            
            tempObject = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempObject)
            
            tempObject = Me.SELECTIONID1
            dfi.SetValueIfNotNull("SELECTIONID1", tempObject)
            
            tempObject = Me.SELECTIONID2
            dfi.SetValueIfNotNull("SELECTIONID2", tempObject)

            ' The enum boxes to a non-Nothing value, even for Union (0), so this key is always
            ' passed with a value.
            tempObject = Me.MERGETYPECODE
            dfi.SetValueIfNotNull("MERGETYPECODE", tempObject)

            tempObject = Me.IDSETREGISTERID
            dfi.SetValueIfNotNull("IDSETREGISTERID", tempObject)

            ' A flag still at its default boxes to False, not Nothing. It becomes Nothing only if
            ' the property was set to Nothing.
            tempObject = Me.USEINQUERYDESIGNER
            dfi.SetValueIfNotNull("USEINQUERYDESIGNER", tempObject)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        #End Region

    End Class

End Namespace
#End If
