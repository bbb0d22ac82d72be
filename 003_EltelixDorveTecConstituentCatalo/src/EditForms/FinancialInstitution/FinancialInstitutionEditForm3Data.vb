' Holds the values of a financial-institution edit form, including a client name and a repeating
' list of rejection codes, and converts them to and from a DataFormItem keyed by upper-case field
' names. Loading runs through the constructors or SetValuesFromDataFormItem into SetValues.
' SetValues copies each scalar field found in the item and rebuilds REJECTIONCODES by handing each
' nested item to REJECTIONCODES_DATAITEM.SetValues. Saving runs through ToDataFormItem into
' BuildDataFormItemForSave, which writes the scalars back and turns each rejection-code row into
' its own nested DataFormItem. The DataFormInstanceID override ties every instance to
' FinancialInstitutionEditForm3.SpecId.
Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.FinancialInstitution
    ''' <summary>
    ''' The form model data object that is accepted as a parameter to and returned as data from 
    ''' the form model service methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class FinancialInstitutionEditForm3Data
        Inherits EditFormData

        #Region "Field properties"
        
        ''' <summary>
        ''' Backing fields start as Nothing, so a property that no load sets stays Nothing until
        ''' assigned. All reads and writes in SetValues and BuildDataFormItemForSave go through the
        ''' public properties.
        ''' </summary>
        Private _FINANCIALINSTITUTION As System.String
        Private _BRANCHNAME As System.String
        Private _ROUTINGNUMBER As System.String
        ''' <summary>
        ''' Nullable so an unset flag stays distinct from False. When boxed for saving, an unset
        ''' value becomes Nothing rather than False.
        ''' </summary>
        Private _ISSPONSORINGINSTITUTION As System.Nullable(Of System.Boolean)
        Private _ACCOUNTNAME As System.String
        Private _ACCOUNTNUMBER As System.String
        Private _USERNUMBER As System.String
        Private _ADDRESSBLOCK As System.String
        Private _CITY As System.String
        Private _STATEID As System.Nullable(Of System.Guid)
        Private _POSTCODE As System.String
        Private _COUNTRYID As System.Nullable(Of System.Guid)
        Private _PHONENUMBER As System.String
        Private _SORTCODE As System.String
        ''' <summary>
        ''' Alongside REJECTIONCODES, this is one of the two values this class carries beyond
        ''' FinancialInstitutionEditForm2Data. It is read and written under the key CLIENTNAME.
        ''' </summary>
        Private _CLIENTNAME As System.String
        
        #End Region

        #Region "Constructors"

        ''' <summary>
        ''' Creates an empty object for a new entry. It passes Nothing where the loading constructor
        ''' passes the request's record ID, and REJECTIONCODES stays Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Used internally when loading data 
        ''' </summary>        
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request as Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request is dereferenced before any check, so it must not be Nothing, while reply may
            ' be.
            MyBase.New(request.RecordID)
            ' A missing reply or a reply without a DataFormItem leaves every property unset
            ' instead of throwing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
            
        End Sub

        ''' <summary>
        ''' Create a form data object based the values specified in the data form item XML object.
        ''' </summary>
        ''' <param name="dfi">The data form item to retrieve values from</param>        
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Uses the base class's parameterless constructor implicitly. A Nothing item yields an
            ' object with all properties and REJECTIONCODES unset.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Passes the raw XML to the base class overload that takes a String, which is separate
        ''' from the DataFormItem overload overridden below.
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
        
        Public Property CLIENTNAME As System.String
            Get
                Return _CLIENTNAME
            End Get
            Set(ByVal value As System.String)
                _CLIENTNAME = value
            End Set
        End Property
        
        #End Region

        #Region "Data properties - data form identification"

        ''' <summary>
        ''' Get the DataFormInstanceID for this data form. 
        ''' </summary>        
        Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
            Get
                ' Returns the ID held by the companion FinancialInstitutionEditForm3 class, so
                ' every instance reports the same form ID whichever record it holds.
                Return FinancialInstitutionEditForm3.SpecId
            End Get
        End Property

        #End Region

        #Region "Class REJECTIONCODES_DATAITEM"

        ''' <summary>
        ''' Public field rather than a property. It is Nothing until a load finds a REJECTIONCODES
        ''' entry, and SetValues replaces it as a whole array rather than appending to it.
        ''' </summary>
        Public REJECTIONCODES as REJECTIONCODES_DATAITEM()

        ''' <summary>
        ''' One row of the rejection-code list. It converts itself to and from its own DataFormItem,
        ''' so the outer class only has to loop over rows.
        ''' </summary>
        Public NotInheritable Class REJECTIONCODES_DATAITEM

            ''' <summary>
            ''' ID and SEQUENCE are Nullable so a row that lacks them boxes to Nothing on save
            ''' instead of to Guid.Empty or 0.
            ''' </summary>
            Private _ID As System.Nullable(Of System.Guid)
            Private _REJECTIONCODE As System.String
            Private _SEQUENCE As System.Nullable(Of System.Int32)

            Public Property ID As System.Nullable(Of System.Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                    _ID = value
                End Set
            End Property

            Public Property REJECTIONCODE As System.String
                Get
                    Return _REJECTIONCODE
                End Get
                Set(ByVal value As System.String)
                    _REJECTIONCODE = value
                End Set
            End Property

            Public Property SEQUENCE As System.Nullable(Of System.Int32)
                Get
                    Return _SEQUENCE
                End Get
                Set(ByVal value As System.Nullable(Of System.Int32))
                    _SEQUENCE = value
                End Set
            End Property

            ''' <summary>
            ''' Reads ID and REJECTIONCODE with the same pattern as the outer class, but reads
            ''' SEQUENCE from the raw field so it can accept either text or an already-typed number.
            ''' A missing key leaves that property unchanged. dfi must not be Nothing.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim val as Object = Nothing
                Dim field As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim value as System.String
                Dim g As System.Nullable(Of System.DateTime)
                Dim guid As System.Guid

                field = Nothing
                value = Nothing

                ' Reset so the lookup always starts from Guid.Empty. The Guid is widened to
                ' Nullable only when the lookup succeeds.
                guid = guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
                    Me.ID = guid
                End If

                value = Nothing
                If dfi.TryGetValueForPropertyAssignment("REJECTIONCODE", value) Then
                    Me.REJECTIONCODE = value
                End If

                val = Nothing
                field = Nothing
                ' SEQUENCE is skipped when the key is missing, the field is Nothing, or its value
                ' is Nothing or DBNull. In each of these cases the property keeps its previous
                ' value.
                If dfi.TryGetValue("SEQUENCE", field) Then
                    If field IsNot Nothing Then
                        val = field.Value
                        If val IsNot Nothing AndAlso val isNot DBNull.Value Then
                            ' A String value goes through
                            ' DataListUtility.DataListStringValueToInt, and any other value is
                            ' cast directly. For example, a boxed Integer 3 yields a SEQUENCE of
                            ' 3.
                            If TypeOf val Is String Then
                                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(val))
                            else
                                Me.SEQUENCE = CType(val, System.Nullable(Of System.Int32))
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Friend so the outer BuildDataFormItemForSave can call it for each row. An unset ID
            ''' or SEQUENCE boxes to Nothing, as the outer properties do.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi as Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                dim val as Object = Nothing

                val = Me.ID
                dfi.SetValueIfNotNull("ID", val)

                val = Me.REJECTIONCODE
                dfi.SetValueIfNotNull("REJECTIONCODE", val)

                val = Me.SEQUENCE
                dfi.SetValueIfNotNull("SEQUENCE", val)

                Return dfi
            End Function

        End Class
        
        #End Region
        #Region "Methods"

        ''' <summary>
        ''' Builds a data form item based on the data contained in the form data object. 
        ''' </summary>
        ''' <returns>A data form item that can be sent to the service for a insert / update operation.</returns>        
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Always builds a fresh item, including fresh nested items for the rejection codes;
            ' the item used for loading is not reused.
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Retrieves values from a form model data item and populates this form model data object with those values. 
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Same pattern as the nested SetValues: reset the receiving variable, look up the key,
            ' and assign only on success. A key absent from dfi leaves its property untouched, so
            ' this merges onto an existing object. dfi must not be Nothing, because it is
            ' dereferenced at once.
            Dim val as Object = Nothing
            Dim field As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim value as System.String
            Dim g As System.Nullable(Of System.DateTime)
            Dim guid As System.Guid

            val = Nothing
            field = Nothing
            value = Nothing

            
            value = Nothing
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
            
            ' Read into a plain Boolean, so a successful lookup always gives HasValue True. A
            ' failed lookup leaves the property as it was.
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
            
                                    
            ' Reset before each ID lookup so that STATEID and COUNTRYID each start from
            ' Guid.Empty.
            guid = guid.Empty
            If dfi.TryGetValueForPropertyAssignment("STATEID", guid) Then
                Me.STATEID = guid
            End If
            
            ' POSTCODE is read from the raw field instead of through
            ' TryGetValueForPropertyAssignment. The field is skipped when it is missing, Nothing
            ' or DBNull, and the property is then left unchanged.
            val = Nothing
            field = Nothing            
            If dfi.TryGetValue("POSTCODE", field) Then                
                If field IsNot Nothing Then
                    val = field.Value
                    If val IsNot Nothing AndAlso val isNot DBNull.Value Then
                        ' Both branches convert with CStr, so text is kept as it is and a
                        ' non-string value is turned into text; for example, an Integer 12345
                        ' becomes "12345".
                        If TypeOf val Is String Then
                            Me.POSTCODE = CStr(val)
                        else
                            Me.POSTCODE = CStr(val)
                            
                        End If
                    End If
                End If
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
            
            
            ' The key must match the one written in BuildDataFormItemForSave for the client name
            ' to round-trip.
            value = Nothing
            If dfi.TryGetValueForPropertyAssignment("CLIENTNAME", value) Then
                Me.CLIENTNAME = value
            End If
            
            
            ' The list arrives as one field whose value exposes an Items collection of nested
            ' DataFormItems. Because val is typed Object, val.Items is resolved by late binding at
            ' run time.
            val = Nothing
            field = Nothing            
            If dfi.TryGetValue("REJECTIONCODES", field) Then                
                If field IsNot Nothing Then
                    val = field.Value
                    If val IsNot Nothing AndAlso val isNot DBNull.Value Then
                        val = val.Items
                        If val IsNot Nothing Then
                            ' Each nested item becomes a new row in the same order. For example,
                            ' two nested items give a two-element array whose first row came from
                            ' the first item.
                            Dim items As List(Of REJECTIONCODES_DATAITEM) = New List(Of REJECTIONCODES_DATAITEM)()

                            ' The For Each casts each element to DataFormItem. Rows are always
                            ' created fresh, so no earlier row object is reused.
                            For Each subDfi As DataFormItem In val
                                Dim item As REJECTIONCODES_DATAITEM = New REJECTIONCODES_DATAITEM()
                                item.SetValues(subDfi)
                                items.Add(item)
                            Next

                            ' The new array replaces REJECTIONCODES as a whole. If the field is
                            ' missing, Nothing, DBNull or has no Items, the earlier array stays in
                            ' place.
                            val = items.ToArray()
                            Me.REJECTIONCODES = CType(val, REJECTIONCODES_DATAITEM())
                        End If
                    End If

                End If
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
            
            ' Each property is boxed into val As Object. A Nothing string and a Nullable without a
            ' value both box to Nothing, so both reach SetValueIfNotNull in the same form.
            val = Me.FINANCIALINSTITUTION            
            dfi.SetValueIfNotNull("FINANCIALINSTITUTION", val)
            
            val = Me.BRANCHNAME            
            dfi.SetValueIfNotNull("BRANCHNAME", val)
            
            val = Me.ROUTINGNUMBER            
            dfi.SetValueIfNotNull("ROUTINGNUMBER", val)
            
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
            
            val = Me.CLIENTNAME            
            dfi.SetValueIfNotNull("CLIENTNAME", val)
            
            ' Rows are turned into an array of nested DataFormItems, one per row and in order. An
            ' empty array yields an empty item array, while Nothing passes through unchanged.
            ' Every row must be non-Nothing, because each row's BuildDataFormItemForSave is
            ' called.
            val = Me.REJECTIONCODES
            If val IsNot Nothing AndAlso val isNot DBNull.Value Then
                Dim items as List(Of DataFormItem) = New List(Of DataFormItem)()

                For Each item As REJECTIONCODES_DATAITEM In val
                    Dim itemDfi As DataFormItem = item.BuildDataFormItemForSave()
                    items.Add(itemDfi)
                Next

                val = items.ToArray()
            End If
            ' At this point val is either Nothing or the DataFormItem array, never the
            ' REJECTIONCODES_DATAITEM array itself.
            dfi.SetValueIfNotNull("REJECTIONCODES", val)            
                        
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
            ' real item. Values and the rejection-code array are merged onto the current object.
            SetValues(dataFormItem)
         End Sub

        #End Region

    End Class

End Namespace
