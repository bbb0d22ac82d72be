' Holds the optional criteria for the board member search and converts them into the DataFormItem
' that BoardMemberSearch.GetIDs attaches to its load request. Each public property wraps one
' private field. BuildDataFormItemForFilter reads all of them in a fixed order and passes each to
' SetValueIfNotNull under a key that repeats the property name. Several fields start with values,
' and SITEFILTERMODE is a non-nullable enum, so a fresh instance already offers non-null values
' for those keys. When the resulting item holds no values, the method returns Nothing and
' request.Filter is set to Nothing.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform
Imports Eltelix.DorveTec.WebAPI


Namespace SearchLists.Constituent

  ''' <summary>
  ''' The class is Serializable, so its private field names and types form the serialized shape and
  ''' should not be renamed or retyped lightly.
  ''' </summary>
  <System.Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class BoardMemberSearchFilterData
        ''' <summary>
        ''' CONSTITUENTTYPE starts at 0, so the type criterion is non-null until a caller assigns
        ''' Nothing.
        ''' </summary>
        Dim _CONSTITUENTTYPE As System.Nullable(Of Integer) = 0
        Dim _FULLNAME As String
        Dim _KEYNAME As String
        Dim _FIRSTNAME As String
        Dim _LOOKUPID As String
        Dim _ADDRESSBLOCK As String
        Dim _CITY As String
        Dim _STATEID As System.Nullable(Of System.Guid)
        Dim _POSTCODE As String
        Dim _COUNTRYID As System.Nullable(Of System.Guid)
        Dim _INCLUDEINACTIVE As System.Nullable(Of Boolean)
        Dim _INCLUDEDECEASED As System.Nullable(Of Boolean)
        ''' <summary>
        ''' ONLYPRIMARYADDRESS starts True here, unlike in the address filter where it starts as
        ''' Nothing. Assigning False still hands on a non-null False.
        ''' </summary>
        Dim _ONLYPRIMARYADDRESS As System.Nullable(Of Boolean) = True
        Dim _EXACTMATCHONLY As System.Nullable(Of Boolean)
        ''' <summary>
        ''' SSN is a plain string with no format check, and it is handed on exactly as assigned.
        ''' </summary>
        Dim _SSN As String
        Dim _CHECKNICKNAME As System.Nullable(Of Boolean)
        Dim _CHECKALIASES As System.Nullable(Of Boolean)
        Dim _CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
        ''' <summary>
        ''' MINIMUMDATE boxes to a Date when set and to Nothing otherwise, and no time-of-day
        ''' trimming happens here.
        ''' </summary>
        Dim _MINIMUMDATE As System.Nullable(Of Date)
        ''' <summary>
        ''' These three start True, so they are offered as True on every new instance until a caller
        ''' assigns Nothing.
        ''' </summary>
        Dim _INCLUDEINDIVIDUALS As System.Nullable(Of Boolean) = True
        Dim _INCLUDEORGANIZATIONS As System.Nullable(Of Boolean) = True
        Dim _INCLUDEGROUPS As System.Nullable(Of Boolean) = True
        Dim _CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
        Dim _FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
        ''' <summary>
        ''' SITEFILTERMODE is non-nullable and defaults to All_Sites, so its key is never passed as
        ''' Nothing.
        ''' </summary>
        Dim _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public Enum SITEFILTERMODEVALUES 
                All_Sites = 0
      My_Site = 1
      My_SiteS_Branch = 2
      Selected_Sites = 3
    End Enum
        
    ''' <summary>
    ''' Like every property in this class, this is a direct get and set over its field, with no
    ''' checks and no side effects.
    ''' </summary>
    Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)
    Get
                Return _CONSTITUENTTYPE
    End Get
                Set(ByVal value As System.Nullable(Of Integer))
                _CONSTITUENTTYPE = value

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
    
    Public Property KEYNAME As String
    Get
                Return _KEYNAME
    End Get
                Set(ByVal value As String)
                _KEYNAME = value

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
    
    Public Property SSN As String
    Get
                Return _SSN
    End Get
                Set(ByVal value As String)
                _SSN = value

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
    
    Public Property CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
    Get
                Return _CHECKMERGEDCONSTITUENTS
    End Get
                Set(ByVal value As System.Nullable(Of Boolean))
                _CHECKMERGEDCONSTITUENTS = value

            End Set
        End Property
    
    Public Property MINIMUMDATE As System.Nullable(Of Date)
    Get
                Return _MINIMUMDATE
    End Get
                Set(ByVal value As System.Nullable(Of Date))
                _MINIMUMDATE = value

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
    
    Public Property SITEFILTERMODE As SITEFILTERMODEVALUES 
    Get
                Return _SITEFILTERMODE
    End Get
                Set(ByVal value As SITEFILTERMODEVALUES)
                _SITEFILTERMODE = value

            End Set
        End Property
    
    ''' <summary>
    ''' This is Friend and is called by BoardMemberSearch.GetIDs when a filter is supplied. For
    ''' example, setting only FULLNAME on a new instance passes seven non-null values:
    ''' CONSTITUENTTYPE 0, FULLNAME, ONLYPRIMARYADDRESS True, the three INCLUDE flags set to True,
    ''' and SITEFILTERMODE All_Sites. The other eighteen keys are passed as Nothing.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter As DataFormItem
          Dim df As New DataFormItem
          ' A single Object slot is reused, so each Nullable is boxed to either its value or
          ' Nothing before SetValueIfNotNull sees it.
          Dim val As Object = Nothing

            val = CONSTITUENTTYPE
            df.SetValueIfNotNull("CONSTITUENTTYPE", val)
            val = FULLNAME
            df.SetValueIfNotNull("FULLNAME", val)
            val = KEYNAME
            df.SetValueIfNotNull("KEYNAME", val)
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
            val = INCLUDEINACTIVE
            df.SetValueIfNotNull("INCLUDEINACTIVE", val)
            val = INCLUDEDECEASED
            df.SetValueIfNotNull("INCLUDEDECEASED", val)
            val = ONLYPRIMARYADDRESS
            df.SetValueIfNotNull("ONLYPRIMARYADDRESS", val)
            val = EXACTMATCHONLY
            df.SetValueIfNotNull("EXACTMATCHONLY", val)
            val = SSN
            df.SetValueIfNotNull("SSN", val)
            val = CHECKNICKNAME
            df.SetValueIfNotNull("CHECKNICKNAME", val)
            val = CHECKALIASES
            df.SetValueIfNotNull("CHECKALIASES", val)
            val = CHECKMERGEDCONSTITUENTS
            df.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", val)
            ' A set MINIMUMDATE arrives as a boxed Date, and an unset one arrives as Nothing.
            val = MINIMUMDATE
            df.SetValueIfNotNull("MINIMUMDATE", val)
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
            ' SITEFILTERMODE boxes as the enum type, not as an Integer, so the default arrives as
            ' SITEFILTERMODEVALUES.All_Sites.
            val = SITEFILTERMODE
            df.SetValueIfNotNull("SITEFILTERMODE", val)
        ' Returning Nothing for an empty item lets the caller assign it to request.Filter
        ' directly, without a separate empty check.
        If df.Values Is Nothing OrElse df.Values.Count = 0 Then Return Nothing
        Return df
    End Function
    End Class
End Namespace
