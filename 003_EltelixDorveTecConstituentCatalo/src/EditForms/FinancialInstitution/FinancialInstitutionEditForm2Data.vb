' Holds the fourteen values of a financial-institution edit form and converts them to and from a
' DataFormItem keyed by upper-case field names. Loading runs through the constructors or
' SetValuesFromDataFormItem into SetValues, which copies each field found in the item onto the
' matching property. Saving runs through ToDataFormItem into BuildDataFormItemForSave, which
' writes each property back under the same key. The DataFormInstanceID override ties every
' instance to FinancialInstitutionEditForm2.SpecId. The string keys in SetValues and
' BuildDataFormItemForSave match one for one, which is what lets a loaded object be saved back
' unchanged.
Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.FinancialInstitution
    ''' <summary>
    ''' The form model data object that is accepted as a parameter to and returned as data from 
    ''' the form model service methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionEditForm2Data
        Inherits EditFormData

        #Region "Field properties"
        
        ''' <summary>
        ''' Backing fields start as Nothing, so a property that no load sets stays Nothing until it
        ''' is assigned. SetValues and BuildDataFormItemForSave both go through the public
        ''' properties rather than these fields.
        ''' </summary>
        Private _FINANCIALINSTITUTION As System.String
        Private _BRANCHNAME As System.String
        Private _ROUTINGNUMBER As System.String
        ''' <summary>
        ''' Nullable rather than Boolean so an unset flag can be told apart from False. When boxed
        ''' for saving, an unset value becomes Nothing instead of False.
        ''' </summary>
        Private _ISSPONSORINGINSTITUTION As System.Nullable(Of System.Boolean)
        Private _ACCOUNTNAME As System.String
        Private _ACCOUNTNUMBER As System.String
        Private _USERNUMBER As System.String
        Private _ADDRESSBLOCK As System.String
        Private _CITY As System.String
        ''' <summary>
        ''' The two ID fields are Nullable(Of Guid) for the same reason. SetValues fills them from a
        ''' plain Guid, while an object that was never loaded leaves them without a value.
        ''' </summary>
        Private _STATEID As System.Nullable(Of System.Guid)
        Private _POSTCODE As System.String
        Private _COUNTRYID As System.Nullable(Of System.Guid)
        Private _PHONENUMBER As System.String
        Private _SORTCODE As System.String
        
        #End Region

        #Region "Constructors"

        ''' <summary>
        ''' Creates an empty object for a new entry. It passes Nothing where the loading constructor
        ''' passes the request's record ID, and every property stays Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Used internally when loading data 
        ''' </summary>        
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request is dereferenced before any check, so it must not be Nothing. By contrast,
            ' reply may be Nothing.
            MyBase.New(request.RecordID)
            ' When there is no reply, or the reply carries no DataFormItem, the object comes back
            ' with its properties unset rather than throwing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
            
        End Sub

        ''' <summary>
        ''' Create a form data object based the values specified in the data form item XML object.
        ''' </summary>
        ''' <param name="dfi">The data form item to retrieve values from</param>        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' With no explicit MyBase.New call, this constructor uses the base class's
            ' parameterless constructor. A Nothing item yields an object with all properties
            ' unset.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Hands the raw XML to the base class overload that takes a String. That overload is
        ''' separate from the DataFormItem overload overridden in this class.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)                                                
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
            
        #End Region

        #Region "Field properties"
        
        Public Property FINANCIALINSTITUTION As System.String
            Get
                Return _FINANCIALINSTITUTION
            End Get
            Set(ByVal value As System.String)
                _FINANCIALINSTITUTION = value
            End Set
        End Property
        
        Public Property BRANCHNAME As System.String
            Get
                Return _BRANCHNAME
            End Get
            Set(ByVal value As System.String)
                _BRANCHNAME = value
            End Set
        End Property
        
        Public Property ROUTINGNUMBER As System.String
            Get
                Return _ROUTINGNUMBER
            End Get
            Set(ByVal value As System.String)
                _ROUTINGNUMBER = value
            End Set
        End Property
        
        Public Property ISSPONSORINGINSTITUTION As System.Nullable(Of System.Boolean)
            Get
                Return _ISSPONSORINGINSTITUTION
            End Get
            Set(ByVal value As System.Nullable(Of System.Boolean))
                _ISSPONSORINGINSTITUTION = value
            End Set
        End Property
        
        Public Property ACCOUNTNAME As System.String
            Get
                Return _ACCOUNTNAME
            End Get
            Set(ByVal value As System.String)
                _ACCOUNTNAME = value
            End Set
        End Property
        
        Public Property ACCOUNTNUMBER As System.String
            Get
                Return _ACCOUNTNUMBER
            End Get
            Set(ByVal value As System.String)
                _ACCOUNTNUMBER = value
            End Set
        End Property
        
        Public Property USERNUMBER As System.String
            Get
                Return _USERNUMBER
            End Get
            Set(ByVal value As System.String)
                _USERNUMBER = value
            End Set
        End Property
        
        Public Property ADDRESSBLOCK As System.String
            Get
                Return _ADDRESSBLOCK
            End Get
            Set(ByVal value As System.String)
                _ADDRESSBLOCK = value
            End Set
        End Property
        
        Public Property CITY As System.String
            Get
                Return _CITY
            End Get
            Set(ByVal value As System.String)
                _CITY = value
            End Set
        End Property
        
        Public Property STATEID As System.Nullable(Of System.Guid)
            Get
                Return _STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _STATEID = value
            End Set
        End Property
        
        Public Property POSTCODE As System.String
            Get
                Return _POSTCODE
            End Get
            Set(ByVal value As System.String)
                _POSTCODE = value
            End Set
        End Property
        
        Public Property COUNTRYID As System.Nullable(Of System.Guid)
            Get
                Return _COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _COUNTRYID = value
            End Set
        End Property
        
        Public Property PHONENUMBER As System.String
            Get
                Return _PHONENUMBER
            End Get
            Set(ByVal value As System.String)
                _PHONENUMBER = value
            End Set
        End Property
        
        Public Property SORTCODE As System.String
            Get
                Return _SORTCODE
            End Get
            Set(ByVal value As System.String)
                _SORTCODE = value
            End Set
        End Property
        
        #End Region

        #Region "Data properties - data form identification"

        ''' <summary>
        ''' Get the DataFormInstanceID for this data form. 
        ''' </summary>        
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                ' Returns the ID held by the companion FinancialInstitutionEditForm2 class, so
                ' every instance reports the same form ID whichever record it holds.
                Return FinancialInstitutionEditForm2.SpecId
            End Get
        End Property

        #End Region


        #Region "Methods"

        ''' <summary>
        ''' Builds a data form item based on the data contained in the form data object. 
        ''' </summary>
        ''' <returns>A data form item that can be sent to the service for a insert / update operation.</returns>        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Saving always builds a fresh DataFormItem from the current property values. Nothing
            ' from the item used for loading is reused.
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Retrieves values from a form model data item and populates this form model data object with those values. 
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Each field follows the same pattern: reset the receiving variable, ask the item for
            ' the key, and assign the property only when the lookup succeeds. A key absent from
            ' dfi therefore leaves that property with whatever value it already had, so calling
            ' this on a populated object merges rather than replaces. dfi must not be Nothing,
            ' because it is dereferenced at once; both constructors check for that before calling.
            Dim val as Object = Nothing
            Dim field As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim value as System.String
            Dim g As System.Nullable(Of System.DateTime)
            Dim guid As System.Guid

            val = Nothing
            field = Nothing
            value = Nothing

            
            value = Nothing
            ' The keys read here must match those written in BuildDataFormItemForSave exactly.
            ' Otherwise a value would be saved under one name and never read back under another.
            If dfi.TryGetValueForPropertyAssignment("FINANCIALINSTITUTION", value) Then
                Me.FINANCIALINSTITUTION = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("BRANCHNAME", value) Then
                Me.BRANCHNAME = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ROUTINGNUMBER", value) Then
                Me.ROUTINGNUMBER = value
            End If
            
            ' The flag is read into a plain Boolean and then stored in the Nullable property, so a
            ' successful lookup always gives HasValue True. Only a failed lookup leaves the
            ' property as it was.
            Dim bool As Boolean = False                        
            If dfi.TryGetValueForPropertyAssignment("ISSPONSORINGINSTITUTION", bool) Then
                Me.ISSPONSORINGINSTITUTION = bool
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ACCOUNTNAME", value) Then
                Me.ACCOUNTNAME = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ACCOUNTNUMBER", value) Then
                Me.ACCOUNTNUMBER = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("USERNUMBER", value) Then
                Me.USERNUMBER = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", value) Then
                Me.ADDRESSBLOCK = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("CITY", value) Then
                Me.CITY = value
            End If
            
                                    
            ' guid is reset to Guid.Empty before each ID lookup so that each lookup starts from
            ' the same value. On success the plain Guid is widened to Nullable(Of Guid) with
            ' HasValue True.
            guid = guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEID", guid) Then
                Me.STATEID = guid
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("POSTCODE", value) Then
                Me.POSTCODE = value
            End If
                        
            guid = guid.Empty
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guid) Then
                Me.COUNTRYID = guid
            End If
                                        
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("PHONENUMBER", value) Then
                Me.PHONENUMBER = value
            End If
            
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("SORTCODE", value) Then
                Me.SORTCODE = value
            End If
            
            
        End Sub

        ''' <summary>
        ''' Builds a data form item and populates it with values from this form model data object. 
        ''' </summary>
        ''' <returns>A data form item that can be sent to the service for a insert / update operation.</returns>        
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Starts from an empty item and adds one entry per property, using the same keys that
            ' SetValues reads.
            Dim dfi as Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            dim val as Object = Nothing
            
            ' Each property is boxed into val As Object before the call. A Nothing string stays
            ' Nothing, and a Nullable without a value also boxes to Nothing, so unset strings and
            ' unset IDs reach SetValueIfNotNull in the same form.
            val = Me.FINANCIALINSTITUTION            
            dfi.SetValueIfNotNull("FINANCIALINSTITUTION", val)
            
            val = Me.BRANCHNAME            
            dfi.SetValueIfNotNull("BRANCHNAME", val)
            
            val = Me.ROUTINGNUMBER            
            dfi.SetValueIfNotNull("ROUTINGNUMBER", val)
            
            ' Example: an ISSPONSORINGINSTITUTION holding True boxes to a Boolean True, while an
            ' unset one boxes to Nothing rather than to False.
            val = Me.ISSPONSORINGINSTITUTION            
            dfi.SetValueIfNotNull("ISSPONSORINGINSTITUTION", val)
            
            val = Me.ACCOUNTNAME            
            dfi.SetValueIfNotNull("ACCOUNTNAME", val)
            
            val = Me.ACCOUNTNUMBER            
            dfi.SetValueIfNotNull("ACCOUNTNUMBER", val)
            
            val = Me.USERNUMBER            
            dfi.SetValueIfNotNull("USERNUMBER", val)
            
            val = Me.ADDRESSBLOCK            
            dfi.SetValueIfNotNull("ADDRESSBLOCK", val)
            
            val = Me.CITY            
            dfi.SetValueIfNotNull("CITY", val)
            
            ' A STATEID with a value boxes to a plain Guid, not to a Nullable, so the item
            ' receives the same type that SetValues asks for when reading it back.
            val = Me.STATEID            
            dfi.SetValueIfNotNull("STATEID", val)
            
            val = Me.POSTCODE            
            dfi.SetValueIfNotNull("POSTCODE", val)
            
            val = Me.COUNTRYID            
            dfi.SetValueIfNotNull("COUNTRYID", val)
            
            val = Me.PHONENUMBER            
            dfi.SetValueIfNotNull("PHONENUMBER", val)
            
            val = Me.SORTCODE            
            dfi.SetValueIfNotNull("SORTCODE", val)
                        
            Return dfi
        End Function

        ''' <summary>
        ''' Retrieves values from a form model data item and populates this form model data object with those values. 
        ''' </summary>
        ''' <param name="dataFormItem">
        ''' The data form item to retrieve values from.
        ''' </param>        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Unlike the constructors, this route has no Nothing check, so callers must pass a
            ' real item. Values are merged onto the current properties, not reset first.
            SetValues(dataFormItem)
         End Sub

        #End Region
    End Class

End Namespace
