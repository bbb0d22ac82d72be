' Holds the field values of the constituent merge process edit form and converts them to and from
' the DataFormItem exchanged with the web API. The constructors accept a load reply, a parsed
' DataFormItem or an XML string. A parsed item goes through SetValues, which copies named fields
' into the backing fields via the properties. ToDataFormItem runs the other way through
' BuildDataFormItemForSave, writing property values under the same field names. DataFormInstanceID
' ties the object to the spec ID of ConstituentMergeProcessEditForm2, and TARGETCRITERIAVALUES
' names the numbers carried in the TARGETCRITERIA field.
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentMergeProcess
    
    ''' <summary>
    ''' The Nullable fields stay without a value until a load sets them, so a fresh object can tell
    ''' "not supplied" apart from false, zero or an empty Guid for those fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentMergeProcessEditForm2Data
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        
        Private _NAME As String
        
        Private _DESCRIPTION As String
        
        Private _MERGECONFIGURATIONID As System.Nullable(Of System.Guid)
        
        Private _SOURCETABLEID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' An enum field defaults to 0, which is Automatic, so a new object reads as Automatic even
        ''' before any load.
        ''' </summary>
        Private _TARGETCRITERIA As TARGETCRITERIAVALUES
        
        Private _CONSTITUENTRECORDTYPEID As System.Nullable(Of System.Guid)
        
        Private _FILTERSELECTIONID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Unlike the Nullable fields, MINSIMILARITY is a plain Decimal and cannot be unset; it
        ''' starts at 0 and keeps that value when the loaded item has no usable value for it.
        ''' </summary>
        Private _MINSIMILARITY As Decimal
        
        Private _DELETEDUPES As System.Nullable(Of Boolean)
        
        Private _INDIVIDUALSONLY As System.Nullable(Of Boolean)
        
        Private _OMITINDORGMATCHES As System.Nullable(Of Boolean)
        
        Private _CREATEOUTPUTIDSET As System.Nullable(Of Boolean)
        
        Private _OUTPUTIDSETNAME As String
        
        Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)
        
        Private _CONSTITUENTINACTIVITYREASONCODEID As System.Nullable(Of System.Guid)
        
        Private _CONSTITUENTINACTIVITYDETAILS As String
        
        ''' <summary>
        ''' Passes a Nothing record ID to the base, for data not yet tied to an existing record.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing,String))
        End Sub
        
        ''' <summary>
        ''' The record ID is read from request, so request must not be Nothing. A Nothing reply, or
        ''' a reply without an item, leaves every property at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((reply IsNot Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        ''' <summary>
        ''' A Nothing item is tolerated here and leaves the properties at their defaults, because
        ''' SetValues does not check its argument.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub
        
        ''' <summary>
        ''' Resolves to a String overload of SetValuesFromDataFormItem, not to the DataFormItem
        ''' override declared further down.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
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
        
        Public Property MERGECONFIGURATIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._MERGECONFIGURATIONID
            End Get
            Set
                Me._MERGECONFIGURATIONID = value
            End Set
        End Property
        
        Public Property SOURCETABLEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SOURCETABLEID
            End Get
            Set
                Me._SOURCETABLEID = value
            End Set
        End Property
        
        Public Property TARGETCRITERIA() As TARGETCRITERIAVALUES
            Get
                Return Me._TARGETCRITERIA
            End Get
            Set
                Me._TARGETCRITERIA = value
            End Set
        End Property
        
        Public Property CONSTITUENTRECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._CONSTITUENTRECORDTYPEID
            End Get
            Set
                Me._CONSTITUENTRECORDTYPEID = value
            End Set
        End Property
        
        Public Property FILTERSELECTIONID() As System.Nullable(Of System.Guid)
            Get
                Return Me._FILTERSELECTIONID
            End Get
            Set
                Me._FILTERSELECTIONID = value
            End Set
        End Property
        
        Public Property MINSIMILARITY() As Decimal
            Get
                Return Me._MINSIMILARITY
            End Get
            Set
                Me._MINSIMILARITY = value
            End Set
        End Property
        
        Public Property DELETEDUPES() As System.Nullable(Of Boolean)
            Get
                Return Me._DELETEDUPES
            End Get
            Set
                Me._DELETEDUPES = value
            End Set
        End Property
        
        Public Property INDIVIDUALSONLY() As System.Nullable(Of Boolean)
            Get
                Return Me._INDIVIDUALSONLY
            End Get
            Set
                Me._INDIVIDUALSONLY = value
            End Set
        End Property
        
        Public Property OMITINDORGMATCHES() As System.Nullable(Of Boolean)
            Get
                Return Me._OMITINDORGMATCHES
            End Get
            Set
                Me._OMITINDORGMATCHES = value
            End Set
        End Property
        
        Public Property CREATEOUTPUTIDSET() As System.Nullable(Of Boolean)
            Get
                Return Me._CREATEOUTPUTIDSET
            End Get
            Set
                Me._CREATEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property OUTPUTIDSETNAME() As String
            Get
                Return Me._OUTPUTIDSETNAME
            End Get
            Set
                Me._OUTPUTIDSETNAME = value
            End Set
        End Property
        
        Public Property OVERWRITEOUTPUTIDSET() As System.Nullable(Of Boolean)
            Get
                Return Me._OVERWRITEOUTPUTIDSET
            End Get
            Set
                Me._OVERWRITEOUTPUTIDSET = value
            End Set
        End Property
        
        Public Property CONSTITUENTINACTIVITYREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._CONSTITUENTINACTIVITYREASONCODEID
            End Get
            Set
                Me._CONSTITUENTINACTIVITYREASONCODEID = value
            End Set
        End Property
        
        Public Property CONSTITUENTINACTIVITYDETAILS() As String
            Get
                Return Me._CONSTITUENTINACTIVITYDETAILS
            End Get
            Set
                Me._CONSTITUENTINACTIVITYDETAILS = value
            End Set
        End Property
        
        ''' <summary>
        ''' Lets the base identify which form spec this data belongs to by reading the companion
        ''' form class's SpecId.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ConstituentMergeProcessEditForm2.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds a new DataFormItem on each call, so editing the returned item does not change
        ''' this object.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Copies fields from dfi into the properties one name at a time, and dfi must not be
        ''' Nothing. A property is assigned only when its lookup reports success, so fields absent
        ''' from dfi keep whatever value the object already held. This lets a partial item update
        ''' just the fields it carries.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim tValue As Object = Nothing
            Dim ffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tString As String = Nothing
            Dim tGuid As System.Guid = System.Guid.Empty
            Dim tByte As Byte = 0
            Dim tBool As Boolean = false
            Dim tDateTime As System.Nullable(Of System.DateTime)
            ' Each temporary is reset before its lookup, so a lookup starts from a known value
            ' rather than the one left by the previous field.
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", tString) Then
                Me.NAME = CType(tString,String)
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tString) Then
                Me.DESCRIPTION = CType(tString,String)
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("MERGECONFIGURATIONID", tGuid) Then
                Me.MERGECONFIGURATIONID = tGuid
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SOURCETABLEID", tGuid) Then
                Me.SOURCETABLEID = tGuid
            End If
            tByte = 0
            ' The target criteria arrive as a byte and are cast to the enum; for example, a stored
            ' 2 becomes Last_Updated. The cast does not range-check, so a byte such as 7 yields an
            ' enum value with no named member.
            If dfi.TryGetValueForPropertyAssignment("TARGETCRITERIA", tByte) Then
                Me.TARGETCRITERIA = CType(tByte,ConstituentMergeProcessEditForm2Data.TARGETCRITERIAVALUES)
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", tGuid) Then
                Me.CONSTITUENTRECORDTYPEID = tGuid
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONID", tGuid) Then
                Me.FILTERSELECTIONID = tGuid
            End If
            tValue = Nothing
            ffv = Nothing
            ' Read through the raw field value, which may arrive either as a string or as a
            ' number, instead of through a typed lookup.
            If dfi.TryGetValue("MINSIMILARITY", ffv) Then
                If (Not (ffv) Is Nothing) Then
                    tValue = ffv.Value
                    ' Nothing and DBNull both count as no value and leave MINSIMILARITY unchanged,
                    ' which is 0 on a fresh object.
                    If ((tValue IsNot Nothing)  _
                                AndAlso (Not (tValue) Is System.DBNull.Value)) Then
                        ' A string is converted with DataListStringValueToDec. Any other value
                        ' goes through a Decimal conversion, which throws InvalidCastException if
                        ' the value cannot be converted.
                        If (TypeOf (tValue) Is String) Then
                            Me.MINSIMILARITY = Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(CType(tValue,String))
                        Else
                            Me.MINSIMILARITY = CType(tValue,Decimal)
                        End If
                    End If
                End If
            End If
            tBool = false
            If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", tBool) Then
                Me.DELETEDUPES = tBool
            End If
            tBool = false
            If dfi.TryGetValueForPropertyAssignment("INDIVIDUALSONLY", tBool) Then
                Me.INDIVIDUALSONLY = tBool
            End If
            tBool = false
            If dfi.TryGetValueForPropertyAssignment("OMITINDORGMATCHES", tBool) Then
                Me.OMITINDORGMATCHES = tBool
            End If
            tBool = false
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", tBool) Then
                Me.CREATEOUTPUTIDSET = tBool
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", tString) Then
                Me.OUTPUTIDSETNAME = CType(tString,String)
            End If
            tBool = false
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", tBool) Then
                Me.OVERWRITEOUTPUTIDSET = tBool
            End If
            tGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASONCODEID", tGuid) Then
                Me.CONSTITUENTINACTIVITYREASONCODEID = tGuid
            End If
            tString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYDETAILS", tString) Then
                Me.CONSTITUENTINACTIVITYDETAILS = CType(tString,String)
            End If
        End Sub
        
        ''' <summary>
        ''' Writes property values into a new DataFormItem under the same names that SetValues
        ''' reads. Each value is boxed into tValue first, and an unset Nullable boxes to Nothing.
        ''' TARGETCRITERIA and MINSIMILARITY are value types that always box to a real value, so
        ''' they are passed on even for an object that was never loaded.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retVal As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tValue As Object = Nothing
            tValue = Me.NAME
            retVal.SetValueIfNotNull("NAME", tValue)
            tValue = Me.DESCRIPTION
            retVal.SetValueIfNotNull("DESCRIPTION", tValue)
            tValue = Me.MERGECONFIGURATIONID
            retVal.SetValueIfNotNull("MERGECONFIGURATIONID", tValue)
            tValue = Me.SOURCETABLEID
            retVal.SetValueIfNotNull("SOURCETABLEID", tValue)
            ' The enum boxes as TARGETCRITERIAVALUES, whose underlying type is Integer, not as the
            ' Byte that SetValues reads back.
            tValue = Me.TARGETCRITERIA
            retVal.SetValueIfNotNull("TARGETCRITERIA", tValue)
            tValue = Me.FILTERSELECTIONID
            retVal.SetValueIfNotNull("FILTERSELECTIONID", tValue)
            tValue = Me.MINSIMILARITY
            retVal.SetValueIfNotNull("MINSIMILARITY", tValue)
            tValue = Me.DELETEDUPES
            retVal.SetValueIfNotNull("DELETEDUPES", tValue)
            tValue = Me.INDIVIDUALSONLY
            retVal.SetValueIfNotNull("INDIVIDUALSONLY", tValue)
            tValue = Me.OMITINDORGMATCHES
            retVal.SetValueIfNotNull("OMITINDORGMATCHES", tValue)
            tValue = Me.CREATEOUTPUTIDSET
            retVal.SetValueIfNotNull("CREATEOUTPUTIDSET", tValue)
            tValue = Me.OUTPUTIDSETNAME
            retVal.SetValueIfNotNull("OUTPUTIDSETNAME", tValue)
            tValue = Me.OVERWRITEOUTPUTIDSET
            retVal.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", tValue)
            tValue = Me.CONSTITUENTINACTIVITYREASONCODEID
            retVal.SetValueIfNotNull("CONSTITUENTINACTIVITYREASONCODEID", tValue)
            tValue = Me.CONSTITUENTINACTIVITYDETAILS
            retVal.SetValueIfNotNull("CONSTITUENTINACTIVITYDETAILS", tValue)
            Return retVal
        End Function
        
        ''' <summary>
        ''' Routes an already parsed item into SetValues, sharing the field mapping the constructors
        ''' use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' The numbers 0 to 3 are the values exchanged in the TARGETCRITERIA field. Renumbering a
        ''' member would therefore change what is read from and written to stored data.
        ''' </summary>
        Public Enum TARGETCRITERIAVALUES
            
            Automatic = 0
            
            Oldest = 1
            
            Last_Updated = 2
            
            Most_Gifts = 3
        End Enum
    End Class
    
End Namespace
