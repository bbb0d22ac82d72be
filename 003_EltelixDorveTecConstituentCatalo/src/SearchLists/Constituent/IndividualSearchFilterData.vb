Imports Eltelix.DorveTec

Imports Eltelix.DorveTec.WebAPI

Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace SearchLists.Constituent

''' <summary>
''' Holds the criteria for an individual search. BuildDataFormItemForFilter turns each property into
''' at most one form value, so an untouched instance still yields an item holding the defaulted
''' fields.
''' </summary>
<System.Serializable()> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class IndividualSearchFilterData
         ''' <summary>
         ''' The default of 1 is sent as an explicit value.
         ''' </summary>
         Public Property CONSTITUENTTYPE As System.Nullable(Of Int32) = 1
         ''' <summary>
         ''' The String properties have no initial value. Each is sent only after it has been
         ''' assigned something other than Nothing.
         ''' </summary>
         Public Property FULLNAME As String
         Public Property KEYNAME As String
         Public Property FIRSTNAME As String
         Public Property LOOKUPID As String
         Public Property ADDRESSBLOCK As String
         Public Property CITY As String
         ''' <summary>
         ''' The Guid properties stay out of the request until given a value, because an empty
         ''' Nullable boxes to Nothing.
         ''' </summary>
         Public Property STATEID As System.Nullable(Of System.Guid)
         Public Property POSTCODE As String
         Public Property COUNTRYID As System.Nullable(Of System.Guid)
         ''' <summary>
         ''' INCLUDEINACTIVE and INCLUDEDECEASED start as Nothing, unlike the flags with initial
         ''' values, so they are omitted by default. Setting one to False sends False rather than
         ''' omitting it.
         ''' </summary>
         Public Property INCLUDEINACTIVE As System.Nullable(Of Boolean)
         Public Property INCLUDEDECEASED As System.Nullable(Of Boolean)
         ''' <summary>
         ''' False counts as a value and is sent; only Nothing leaves a field out of the request.
         ''' </summary>
         Public Property ONLYPRIMARYADDRESS As System.Nullable(Of Boolean) = True
         Public Property EXACTMATCHONLY As System.Nullable(Of Boolean)
         ''' <summary>
         ''' The initial False is sent on every build. Omitting the field takes an explicit
         ''' assignment of Nothing.
         ''' </summary>
         Public Property ONLYPROSPECTS As System.Nullable(Of Boolean) = False
         Public Property ONLYFUNDRAISERS As System.Nullable(Of Boolean) = False
         Public Property SSN As String
         Public Property CHECKNICKNAME As System.Nullable(Of Boolean)
         Public Property CHECKALIASES As System.Nullable(Of Boolean)
         Public Property CHECKMERGEDCONSTITUENTS As System.Nullable(Of Boolean)
         ''' <summary>
         ''' When set, the DateTime is boxed and sent. When Nothing, the field is absent, so no
         ''' lower date bound is sent.
         ''' </summary>
         Public Property MINIMUMDATE As System.Nullable(Of DateTime)
         ''' <summary>
         ''' CLASSOF = 0 is still a value and is sent. Only Nothing leaves it out.
         ''' </summary>
         Public Property CLASSOF As System.Nullable(Of Int32)
         Public Property PRIMARYBUSINESS As String
         Public Property EMAILADDRESS As String
         ''' <summary>
         ''' Together with CONSTITUENTTYPE and the flags above, these initial values mean that an
         ''' untouched instance still sends eight fields.
         ''' </summary>
         Public Property INCLUDEINDIVIDUALS As System.Nullable(Of Boolean) = True
         Public Property INCLUDEORGANIZATIONS As System.Nullable(Of Boolean) = False
         Public Property INCLUDEGROUPS As System.Nullable(Of Boolean) = False
         Public Property CHECKALTERNATELOOKUPIDS As System.Nullable(Of Boolean)
         Public Property FUZZYSEARCHONNAME As System.Nullable(Of Boolean)
         ''' <summary>
         ''' INCLUDENONCONSTITUENTRECORDS is the last of the eight properties with an initial value.
         ''' Clearing all eight to Nothing is needed before the method can return Nothing.
         ''' </summary>
         Public Property INCLUDENONCONSTITUENTRECORDS As System.Nullable(Of Boolean) = False
         Public Property PHONENUMBER As String
         Public Property PROSPECTMANAGERID As System.Nullable(Of System.Guid)
         Public Property MIDDLENAME As String
         Public Property SUFFIXCODEID As String
         Public Property CONSTITUENCY As System.Nullable(Of System.Guid)
         Public Property SOURCECODE As String

        ''' <summary>
        ''' Checks each property in declaration order and adds one keyed value for each that is not
        ''' Nothing. For example, an untouched instance with FULLNAME set yields nine values: the
        ''' eight defaults plus FULLNAME. If ONLYPROSPECTS is then set to Nothing, the item has
        ''' eight.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new item is created on every call. Two calls therefore give two separate items,
            ' each reflecting the property values at the time of its call.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Object is used so each Nullable property is boxed. A Nullable with no value boxes to
            ' Nothing, which SetValueIfNotNull skips.
            Dim value As Object = Nothing

            ' The string key, not the property name, is what goes into the request. Each key here
            ' is spelled the same as its property, so renaming a property must leave the key
            ' unchanged.
            value = CONSTITUENTTYPE
            ' Every property has its own assign-and-set pair below. A property added to the class
            ' without a matching pair here never reaches the request.
            dfi.SetValueIfNotNull("CONSTITUENTTYPE", value)

            value = FULLNAME
            dfi.SetValueIfNotNull("FULLNAME", value)

            value = KEYNAME
            dfi.SetValueIfNotNull("KEYNAME", value)

            value = FIRSTNAME
            dfi.SetValueIfNotNull("FIRSTNAME", value)

            value = LOOKUPID
            dfi.SetValueIfNotNull("LOOKUPID", value)

            value = ADDRESSBLOCK
            dfi.SetValueIfNotNull("ADDRESSBLOCK", value)

            value = CITY
            dfi.SetValueIfNotNull("CITY", value)

            value = STATEID
            dfi.SetValueIfNotNull("STATEID", value)

            value = POSTCODE
            dfi.SetValueIfNotNull("POSTCODE", value)

            value = COUNTRYID
            dfi.SetValueIfNotNull("COUNTRYID", value)

            value = INCLUDEINACTIVE
            dfi.SetValueIfNotNull("INCLUDEINACTIVE", value)

            value = INCLUDEDECEASED
            dfi.SetValueIfNotNull("INCLUDEDECEASED", value)

            value = ONLYPRIMARYADDRESS
            dfi.SetValueIfNotNull("ONLYPRIMARYADDRESS", value)

            value = EXACTMATCHONLY
            dfi.SetValueIfNotNull("EXACTMATCHONLY", value)

            value = ONLYPROSPECTS
            dfi.SetValueIfNotNull("ONLYPROSPECTS", value)

            value = ONLYFUNDRAISERS
            dfi.SetValueIfNotNull("ONLYFUNDRAISERS", value)

            value = SSN
            dfi.SetValueIfNotNull("SSN", value)

            value = CHECKNICKNAME
            dfi.SetValueIfNotNull("CHECKNICKNAME", value)

            value = CHECKALIASES
            dfi.SetValueIfNotNull("CHECKALIASES", value)

            value = CHECKMERGEDCONSTITUENTS
            dfi.SetValueIfNotNull("CHECKMERGEDCONSTITUENTS", value)

            value = MINIMUMDATE
            ' MINIMUMDATE goes through the same Object variable as the strings and Booleans. What
            ' gets stored under the key depends on SetValueIfNotNull receiving the boxed DateTime.
            dfi.SetValueIfNotNull("MINIMUMDATE", value)

            value = CLASSOF
            dfi.SetValueIfNotNull("CLASSOF", value)

            value = PRIMARYBUSINESS
            dfi.SetValueIfNotNull("PRIMARYBUSINESS", value)

            value = EMAILADDRESS
            dfi.SetValueIfNotNull("EMAILADDRESS", value)

            value = INCLUDEINDIVIDUALS
            ' INCLUDEINDIVIDUALS, INCLUDEORGANIZATIONS and INCLUDEGROUPS are sent as three
            ' separate keys. With the defaults, the request carries True, False and False.
            dfi.SetValueIfNotNull("INCLUDEINDIVIDUALS", value)

            value = INCLUDEORGANIZATIONS
            dfi.SetValueIfNotNull("INCLUDEORGANIZATIONS", value)

            value = INCLUDEGROUPS
            dfi.SetValueIfNotNull("INCLUDEGROUPS", value)

            value = CHECKALTERNATELOOKUPIDS
            dfi.SetValueIfNotNull("CHECKALTERNATELOOKUPIDS", value)

            value = FUZZYSEARCHONNAME
            dfi.SetValueIfNotNull("FUZZYSEARCHONNAME", value)

            value = INCLUDENONCONSTITUENTRECORDS
            dfi.SetValueIfNotNull("INCLUDENONCONSTITUENTRECORDS", value)

            value = PHONENUMBER
            dfi.SetValueIfNotNull("PHONENUMBER", value)

            value = PROSPECTMANAGERID
            dfi.SetValueIfNotNull("PROSPECTMANAGERID", value)

            value = MIDDLENAME
            dfi.SetValueIfNotNull("MIDDLENAME", value)

            value = SUFFIXCODEID
            dfi.SetValueIfNotNull("SUFFIXCODEID", value)

            value = CONSTITUENCY
            dfi.SetValueIfNotNull("CONSTITUENCY", value)

            value = SOURCECODE
            ' SOURCECODE is the last pair. After it, the item holds exactly the properties that
            ' were not Nothing.
            dfi.SetValueIfNotNull("SOURCECODE", value)

            ' Because of the initial values, this branch is reached only when every defaulted
            ' property has been cleared to Nothing and no other property is set.
            If (dfi.Values Is Nothing OrElse dfi.Values.Count = 0) Then
                Return Nothing
            Else
                ' The returned item always has at least one value.
                Return dfi
            End If
        End Function


End Class

End Namespace
