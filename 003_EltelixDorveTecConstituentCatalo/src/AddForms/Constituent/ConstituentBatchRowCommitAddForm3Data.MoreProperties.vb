Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Constituent

    Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

#Region "Data Properties"

        ''' <summary>
        ''' As with every Guid-typed property in this region, the value is Nullable: Nothing means
        ''' no value was chosen, and HasValue is then False. The setter accepts any Guid, Guid.Empty
        ''' included. The getter hands back exactly what was stored, so a caller that needs a real
        ''' ID must test HasValue before reading Value.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                ' Assignment does no validation or normalization and raises no event here, so the
                ' last value written is the one the getter returns.
                _PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' PRIMARYBUSINESS_ISPRIMARYORGANIZATION and ISPRIMARYORGANIZATION are separate fields.
        ''' Setting one does not set or clear the other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_ISPRIMARYORGANIZATION = value
            End Set
        End Property

        ''' <summary>
        ''' This flag has three states: Nothing, True and False. Reading .Value while it is Nothing
        ''' throws InvalidOperationException, while GetValueOrDefault() returns False. A caller that
        ''' uses GetValueOrDefault() therefore cannot tell "never set" from "set to False".
        ''' </summary>
        Public Property ISPRIMARYORGANIZATION() As System.Nullable(Of Boolean)
            Get
                Return _ISPRIMARYORGANIZATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPRIMARYORGANIZATION = value
            End Set
        End Property

        ''' <summary>
        ''' CONSTITUENT_SITEID is held as a Nullable Guid like the code IDs. An unset site is
        ''' Nothing, not an empty Guid.
        ''' </summary>
        Public Property CONSTITUENT_SITEID() As System.Nullable(Of System.Guid)
            Get
                Return _CONSTITUENT_SITEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _CONSTITUENT_SITEID = value
            End Set
        End Property

        ''' <summary>
        ''' Left as Nothing, this flag is neither True nor False. Only the code that reads it
        ''' decides what an unset value means.
        ''' </summary>
        Public Property PRIMARYMEMBER_COPYCONTACTINFO() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYMEMBER_COPYCONTACTINFO
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYMEMBER_COPYCONTACTINFO = value
            End Set
        End Property

        ''' <summary>
        ''' A String is a reference type, so Nothing is already available as an unset value without
        ''' Nullable. The setter stores whatever reference it receives, with no trimming, casing or
        ''' length check.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBTITLE() As String
            Get
                Return _PRIMARYBUSINESS_JOBTITLE
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBTITLE = value
            End Set
        End Property

        ''' <summary>
        ''' The job category, career level and job schedule IDs are each kept in their own field.
        ''' None of them is checked against another, or against the job title text. For example, a
        ''' schedule ID can be set while the category is still Nothing.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBCATEGORYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_JOBCATEGORYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_JOBCATEGORYCODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_CAREERLEVELCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_CAREERLEVELCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_CAREERLEVELCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' This property and PRIMARYBUSINESS_ADDRESS_DONOTMAILREASONCODEID share a name prefix but
        ''' use separate fields, so assigning one leaves the other unchanged.
        ''' </summary>
        Public Property PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_ADDRESS_INFOSOURCECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' TITLE2CODEID and SUFFIX2CODEID belong to the constituent. The SPOUSE_TITLE2CODEID and
        ''' SPOUSE_SUFFIX2CODEID properties further down store their own values.
        ''' </summary>
        Public Property TITLE2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _TITLE2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _TITLE2CODEID = value
            End Set
        End Property

        Public Property SUFFIX2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SUFFIX2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SUFFIX2CODEID = value
            End Set
        End Property

        ''' <summary>
        ''' No value is copied between the spouse and the constituent. Setting SPOUSE_TITLE2CODEID
        ''' to some Guid leaves TITLE2CODEID as it was, Nothing included.
        ''' </summary>
        Public Property SPOUSE_TITLE2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_TITLE2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_TITLE2CODEID = value
            End Set
        End Property

        Public Property SPOUSE_SUFFIX2CODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_SUFFIX2CODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_SUFFIX2CODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Like PRIMARYBUSINESS_JOBTITLE, the division and department are plain strings stored
        ''' exactly as given. Setting one of the three does not fill in or clear the others.
        ''' </summary>
        Public Property PRIMARYBUSINESS_JOBDIVISION() As String
            Get
                Return _PRIMARYBUSINESS_JOBDIVISION
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBDIVISION = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBDEPARTMENT() As String
            Get
                Return _PRIMARYBUSINESS_JOBDEPARTMENT
            End Get
            Set(ByVal value As String)
                _PRIMARYBUSINESS_JOBDEPARTMENT = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_JOBSCHEDULECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_JOBSCHEDULECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_JOBSCHEDULECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse relationship type and reciprocal type are a pair only by name. Each has its
        ''' own field, so one can hold a Guid while the other is still Nothing. Nothing in this
        ''' class requires them to be set together.
        ''' </summary>
        Public Property SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST = value
            End Set
        End Property

        Public Property SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RECIPROCALTYPECODEIDSIMPLELIST = value
            End Set
        End Property

        ''' <summary>
        ''' This business relationship pair is independent of the spouse pair above. Changing
        ''' PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST touches neither
        ''' SPOUSE_RELATIONSHIPTYPECODEIDSIMPLELIST nor the business reciprocal value below.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = value
            End Set
        End Property

        ''' <summary>
        ''' ETHNICITYCODEID, RELIGIONCODEID, TARGETCODEID and INCOMECODEID are four separate
        ''' optional Guids. Each one stays Nothing until it is assigned, whatever the others hold.
        ''' </summary>
        Public Property ETHNICITYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ETHNICITYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ETHNICITYCODEID = value
            End Set
        End Property

        Public Property RELIGIONCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _RELIGIONCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RELIGIONCODEID = value
            End Set
        End Property

        Public Property TARGETCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _TARGETCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _TARGETCODEID = value
            End Set
        End Property

        Public Property INCOMECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _INCOMECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _INCOMECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' BIRTHPLACE is free text. Unlike the ID properties it is not a Nullable, but as a String
        ''' it can still be Nothing.
        ''' </summary>
        Public Property BIRTHPLACE() As String
            Get
                Return _BIRTHPLACE
            End Get
            Set(ByVal value As String)
                _BIRTHPLACE = value
            End Set
        End Property

        ''' <summary>
        ''' BATCHROWID is Nullable, like the other IDs. Nothing in this class requires it to be set
        ''' before ToDataFormItem is called.
        ''' </summary>
        Public Property BATCHROWID() As System.Nullable(Of System.Guid)
            Get
                Return _BATCHROWID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _BATCHROWID = value
            End Set
        End Property

        ''' <summary>
        ''' A Nullable(Of Boolean) keeps "not stated" (Nothing) apart from an explicit False. Code
        ''' that reads this flag with GetValueOrDefault() treats both the same way, while reading
        ''' .Value on Nothing throws.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing links this factor to PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS.
        ''' Setting either one leaves the other as it was. For example, the flag can be False while
        ''' the factor still holds a nonzero value.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                ' The match factors are plain Decimal, not Nullable, so there is no unset state.
                ' The field defaults to 0D, and a factor that was never assigned reads the same as
                ' one explicitly set to 0.
                Return _PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                ' There is no range check. Values such as 1.5 or -0.25 are stored as given.
                ' Decimal also keeps its scale, so 0.50 is held with its trailing zero.
                _PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        ''' <summary>
        ''' This reciprocal flag has its own field. Setting
        ''' PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS does not change it, and the reverse
        ''' is also true.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' This reciprocal factor is stored independently of
        ''' PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR. Changing one never changes the other.
        ''' </summary>
        Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        ''' <summary>
        ''' The primary and reciprocal recognition type IDs for the business are stored separately.
        ''' Either one may be Nothing while the other holds a value.
        ''' </summary>
        Public Property PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYBUSINESS_RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A Date value carries a time of day and a Kind as well as the calendar date. The setter
        ''' keeps them exactly as passed, so a value of 2:30 PM is not truncated to midnight.
        ''' </summary>
        Public Property EMAILADDRESS_STARTDATE() As System.Nullable(Of Date)
            Get
                Return _EMAILADDRESS_STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _EMAILADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The constituent, spouse and business email start dates are three separate fields.
        ''' Assigning one never fills in the others.
        ''' </summary>
        Public Property SPOUSE_EMAILADDRESS_STARTDATE() As System.Nullable(Of Date)
            Get
                Return _SPOUSE_EMAILADDRESS_STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _SPOUSE_EMAILADDRESS_STARTDATE = value
            End Set
        End Property

        Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE() As System.Nullable(Of Date)
            Get
                Return _PRIMARYBUSINESS_EMAILADDRESS_STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' This date is not compared with any other date in this class. It may fall before or after
        ''' any of the email start dates, and it may be Nothing.
        ''' </summary>
        Public Property ADDRESS_HISTORICALSTARTDATE() As System.Nullable(Of Date)
            Get
                Return _ADDRESS_HISTORICALSTARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                _ADDRESS_HISTORICALSTARTDATE = value
            End Set
        End Property

        ''' <summary>
        ''' The spouse soft-credit flags and factors are stored apart from the PRIMARYBUSINESS_ ones
        ''' above. For example, setting SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS to True leaves
        ''' PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS as it was.
        ''' </summary>
        Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing links this factor to SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS, and it reads as
        ''' 0 until it is assigned.
        ''' </summary>
        Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        ''' <summary>
        ''' This spouse reciprocal flag is independent of
        ''' SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS, so the two can hold any mix of Nothing, True
        ''' and False.
        ''' </summary>
        Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of Boolean)
            Get
                Return _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing links this factor to SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS, and it is
        ''' stored independently of SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR.
        ''' </summary>
        Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property

        ''' <summary>
        ''' These two spouse recognition type IDs follow the same rules as the business pair. Each
        ''' is an optional Guid in its own field, with no link to the spouse soft-credit flags or
        ''' factors.
        ''' </summary>
        Public Property SPOUSE_PRIMARYRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property

        Public Property SPOUSE_RECIPROCALRECOGNITIONTYPECODEID() As System.Nullable(Of System.Guid)
            Get
                Return _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SPOUSE_RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property

#End Region

#Region "Identification"

        ''' <summary>
        ''' This ties the values to a single form definition by returning
        ''' ConstituentBatchRowCommitAddForm3.SpecId on every call. Because the class is
        ''' NotInheritable, no subclass can replace this identity.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Because this is an Overrides, callers that hold the object only as AddFormData
                ' get this value too. No field caches it; SpecId is read on each access.
                Return ConstituentBatchRowCommitAddForm3.SpecId
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The conversion is handed entirely to the inherited BuildDataFormItemForSave. Nothing in
        ''' this method chooses, renames or reorders fields, so the item that is produced depends on
        ''' that builder and on the public properties declared above.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' The builder's result is returned as is, with no further changes. There is no Try
            ' block here, so any exception thrown while building passes straight to the caller of
            ' ToDataFormItem.
            Return BuildDataFormItemForSave()
        End Function

    End Class

End Namespace
