' Holds the optional criteria for an address search and turns them into a DataFormItem that a
' search-list load request can carry as its filter. Callers set any of the public properties, each
' a plain wrapper over one private field, and then call BuildDataFormItemForFilter. That method
' reads every property in turn and hands it to SetValueIfNotNull under a key spelled exactly like
' the property. Nullable fields left as Nothing box to Nothing on the way, while the four fields
' given initial values start out filled. When the resulting item holds no values, the method
' returns Nothing instead of an empty item.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform
Imports Eltelix.DorveTec.WebAPI


Namespace SearchLists.Address

  ''' <summary>
  ''' The class is marked Serializable, so the private field names and types define its serialized
  ''' shape, and renaming or retyping a field changes that shape.
  ''' </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class BatchAddressSearchFilterData
        ''' <summary>
        ''' Fields without an initializer start as Nothing, and BuildDataFormItemForFilter passes
        ''' such a field on as Nothing rather than as an empty or False value.
        ''' </summary>
        Dim _KEYNAME As String
        Dim _FULLNAME As String
        Dim _FIRSTNAME As String
        Dim _LOOKUPID As String
        Dim _ADDRESSBLOCK As String
        Dim _CITY As String
        ''' <summary>
        ''' State and country are Guid identifiers rather than text. A Nullable Guid with no value
        ''' boxes to Nothing, and one with a value boxes to a plain Guid.
        ''' </summary>
        Dim _STATEID As System.Nullable(Of System.Guid)
        Dim _POSTCODE As String
        Dim _COUNTRYID As System.Nullable(Of System.Guid)
        ''' <summary>
        ''' Nothing, False and True are three distinct inputs here. False still boxes to a non-null
        ''' Boolean and is handed on, while only Nothing boxes to Nothing.
        ''' </summary>
        Dim _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean)
        Dim _EXACTMATCHONLY As System.Nullable(Of Boolean)
        ''' <summary>
        ''' These three start True, so a new instance already carries them as non-null values. A
        ''' caller must assign Nothing, not False, to have them passed as Nothing.
        ''' </summary>
        Dim _INCLUDEINDIVIDUALS As System.Nullable(Of Boolean) = True
        Dim _INCLUDEORGANIZATIONS As System.Nullable(Of Boolean) = True
        Dim _INCLUDEGROUPS As System.Nullable(Of Boolean) = True
        Dim _CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
        Dim _FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
        Dim _CHECKNICKNAME As System.Nullable(Of Boolean)
        Dim _CHECKALIASES As System.Nullable(Of Boolean)
        Dim _INCLUDEINACTIVE As System.Nullable(Of Boolean)
        Dim _INCLUDEDECEASED As System.Nullable(Of Boolean)
        ''' <summary>
        ''' CONSTITUENTTYPE starts at 0, so it is non-null on a fresh instance as well, and
        ''' assigning Nothing is the only way to pass Nothing for it.
        ''' </summary>
        Dim _CONSTITUENTTYPE As System.Nullable(Of Integer) = 0
        Dim _EXCLUDECUSTOMGROUPS As System.Nullable(Of Boolean)
        Dim _EXCLUDEHOUSEHOLDS As System.Nullable(Of Boolean)
        Dim _CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
        
    ''' <summary>
    ''' The properties do no validation or trimming, so whatever text is assigned, including
    ''' whitespace-only text, reaches the form item unchanged.
    ''' </summary>
    Public Property KEYNAME As String
    Get
                Return _KEYNAME
    End Get
                Set(ByVal value As String)
                _KEYNAME = value

            End Set
        End Property
    
    Public Property FULLNAME As String
    Get
                Return _FULLNAME
    End Get
                Set(ByVal value As String)
                _FULLNAME = value

            End Set
        End Property
    
    Public Property FIRSTNAME As String
    Get
                Return _FIRSTNAME
    End Get
                Set(ByVal value As String)
                _FIRSTNAME = value

            End Set
        End Property
    
    Public Property LOOKUPID As String
    Get
                Return _LOOKUPID
    End Get
                Set(ByVal value As String)
                _LOOKUPID = value

            End Set
        End Property
    
    Public Property ADDRESSBLOCK As String
    Get
                Return _ADDRESSBLOCK
    End Get
                Set(ByVal value As String)
                _ADDRESSBLOCK = value

            End Set
        End Property
    
    Public Property CITY As String
    Get
                Return _CITY
    End Get
                Set(ByVal value As String)
                _CITY = value

            End Set
        End Property
    
    ''' <summary>
    ''' Boxing a Nullable Guid into Object yields a Guid, not a Nullable wrapper, so STATEID arrives
    ''' in the form item as a plain Guid when set.
    ''' </summary>
    Public Property STATEID As System.Nullable(Of System.Guid)
    Get
                Return _STATEID
    End Get
                Set(ByVal value As System.Nullable(Of System.Guid))
                _STATEID = value

            End Set
        End Property
    
    Public Property POSTCODE As String
    Get
                Return _POSTCODE
    End Get
                Set(ByVal value As String)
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
    
    Public Property ONLYPRIMARYADDRESS As System.Nullable(Of Boolean)
    Get
                Return _ONLYPRIMARYADDRESS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _ONLYPRIMARYADDRESS = value

            End Set
        End Property
    
    Public Property EXACTMATCHONLY As System.Nullable(Of Boolean)
    Get
                Return _EXACTMATCHONLY
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _EXACTMATCHONLY = value

            End Set
        End Property
    
    Public Property INCLUDEINDIVIDUALS As System.Nullable(Of Boolean)
    Get
                Return _INCLUDEINDIVIDUALS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEINDIVIDUALS = value

            End Set
        End Property
    
    Public Property INCLUDEORGANIZATIONS As System.Nullable(Of Boolean)
    Get
                Return _INCLUDEORGANIZATIONS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEORGANIZATIONS = value

            End Set
        End Property
    
    Public Property INCLUDEGROUPS As System.Nullable(Of Boolean)
    Get
                Return _INCLUDEGROUPS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEGROUPS = value

            End Set
        End Property
    
    Public Property CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
    Get
                Return _CHECKALTERNATELOOKUPIDS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _CHECKALTERNATELOOKUPIDS = value

            End Set
        End Property
    
    Public Property FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
    Get
                Return _FUZZYSEARCHONNAME
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _FUZZYSEARCHONNAME = value

            End Set
        End Property
    
    Public Property CHECKNICKNAME As System.Nullable(Of Boolean)
    Get
                Return _CHECKNICKNAME
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _CHECKNICKNAME = value

            End Set
        End Property
    
    Public Property CHECKALIASES As System.Nullable(Of Boolean)
    Get
                Return _CHECKALIASES
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _CHECKALIASES = value

            End Set
        End Property
    
    Public Property INCLUDEINACTIVE As System.Nullable(Of Boolean)
    Get
                Return _INCLUDEINACTIVE
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEINACTIVE = value

            End Set
        End Property
    
    Public Property INCLUDEDECEASED As System.Nullable(Of Boolean)
    Get
                Return _INCLUDEDECEASED
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _INCLUDEDECEASED = value

            End Set
        End Property
    
    Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)
    Get
                Return _CONSTITUENTTYPE
    End Get
                Set(ByVal value As System.Nullable(Of Integer))
                _CONSTITUENTTYPE = value

            End Set
        End Property
    
    Public Property EXCLUDECUSTOMGROUPS As System.Nullable(Of Boolean)
    Get
                Return _EXCLUDECUSTOMGROUPS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _EXCLUDECUSTOMGROUPS = value

            End Set
        End Property
    
    Public Property EXCLUDEHOUSEHOLDS As System.Nullable(Of Boolean)
    Get
                Return _EXCLUDEHOUSEHOLDS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _EXCLUDEHOUSEHOLDS = value

            End Set
        End Property
    
    Public Property CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
    Get
                Return _CHECKMERGEDCONSTITUENTS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _CHECKMERGEDCONSTITUENTS = value

            End Set
        End Property
    
    ''' <summary>
    ''' This is Friend, so only code in this assembly builds the filter, as the search classes'
    ''' GetIDs methods do. For example, setting only CITY on a new instance passes non-null values
    ''' for CITY, INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS, INCLUDEGROUPS and CONSTITUENTTYPE (0),
    ''' and Nothing for the other nineteen keys.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter As DataFormItem
          Dim df As New DataFormItem
          ' One Object slot is reused for every property. Assigning a Nullable to it boxes either
          ' the underlying value or Nothing, so SetValueIfNotNull never receives a Nullable
          ' wrapper.
          Dim val As Object = Nothing

            ' Each key is the literal property name, and the calls follow the field order. A
            ' property added to the class needs its own pair of lines here, or it never reaches
            ' the filter.
            val = KEYNAME
            df.SetValueIfNotNull("KEYNAME", val)
            val = FULLNAME
            df.SetValueIfNotNull("FULLNAME", val)
            val = FIRSTNAME
            df.SetValueIfNotNull("FIRSTNAME", val)
            val = LOOKUPID
            df.SetValueIfNotNull("LOOKUPID", val)
            val = ADDRESSBLOCK
            df.SetValueIfNotNull("ADDRESSBLOCK", val)
            val = CITY
            df.SetValueIfNotNull("CITY", val)
            val = STATEID
            df.SetValueIfNotNull("STATEID", val)
            val = POSTCODE
            df.SetValueIfNotNull("POSTCODE", val)
            val = COUNTRYID
            df.SetValueIfNotNull("COUNTRYID", val)
            val = ONLYPRIMARYADDRESS
            df.SetValueIfNotNull("ONLYPRIMARYADDRESS", val)
            val = EXACTMATCHONLY
            df.SetValueIfNotNull("EXACTMATCHONLY", val)
            ' Because these three flags default to True, they are handed on as True even when the
            ' caller never touched them.
            val = INCLUDEINDIVIDUALS
            df.SetValueIfNotNull("INCLUDEINDIVIDUALS", val)
            val = INCLUDEORGANIZATIONS
            df.SetValueIfNotNull("INCLUDEORGANIZATIONS", val)
            val = INCLUDEGROUPS
            df.SetValueIfNotNull("INCLUDEGROUPS", val)
            val = CHECKALTERNATELOOKUPIDS
            df.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", val)
            val = FUZZYSEARCHONNAME
            df.SetValueIfNotNull("FUZZYSEARCHONNAME", val)
            val = CHECKNICKNAME
            df.SetValueIfNotNull("CHECKNICKNAME", val)
            val = CHECKALIASES
            df.SetValueIfNotNull("CHECKALIASES", val)
            val = INCLUDEINACTIVE
            df.SetValueIfNotNull("INCLUDEINACTIVE", val)
            val = INCLUDEDECEASED
            df.SetValueIfNotNull("INCLUDEDECEASED", val)
            ' CONSTITUENTTYPE boxes to an Integer, so its default arrives as 0 rather than as
            ' Nothing.
            val = CONSTITUENTTYPE
            df.SetValueIfNotNull("CONSTITUENTTYPE", val)
            val = EXCLUDECUSTOMGROUPS
            df.SetValueIfNotNull("EXCLUDECUSTOMGROUPS", val)
            val = EXCLUDEHOUSEHOLDS
            df.SetValueIfNotNull("EXCLUDEHOUSEHOLDS", val)
            val = CHECKMERGEDCONSTITUENTS
            df.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", val)
        ' An item with no values becomes Nothing, so the caller then assigns Nothing to
        ' request.Filter rather than an empty filter. A Values collection that is itself Nothing
        ' is covered by the same test.
        If df.Values Is Nothing OrElse df.Values.Count = 0 Then Return Nothing
        Return df
    End Function
    End Class
End Namespace
