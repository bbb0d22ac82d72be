Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentBatchRow

	Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
		Inherits AddFormData

		#Region "DataFormPartData fields"

		#End Region


		#Region "DataFormPartData properties"

		''' <summary>
		''' Every setter in this region stores the value as given. No check or conversion happens in
		''' this class.
		''' </summary>
		Public Property PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
			Get
				' The getter returns the stored Nullable unchanged. A result with HasValue False
				' means no code ID is held, so test HasValue before reading Value, which throws
				' InvalidOperationException on an empty Nullable.
				Return _PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PRIMARYBUSINESS_RELATIONSHIPTYPECODEIDSIMPLELIST = value
			End Set
		End Property

		''' <summary>
		''' This is paired by name with the RELATIONSHIPTYPECODEID property above, but each is
		''' stored on its own. Setting one leaves the other untouched, so nothing in this class
		''' keeps the two consistent.
		''' </summary>
		Public Property PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST() As System.Nullable(Of System.Guid)
			Get
				Return _PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				_PRIMARYBUSINESS_RECIPROCALTYPECODEIDSIMPLELIST = value
			End Set
		End Property

		''' <summary>
		''' Every Guid? property here accepts any Guid, including Guid.Empty, and keeps it apart
		''' from Nothing. Only HasValue tells the two apart.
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
		''' Nothing and an empty string are both kept exactly as passed and stay distinct, so code
		''' that reads BIRTHPLACE has to handle both.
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
		''' This Boolean? has three states: True, False and Nothing. Code that needs a plain Boolean
		''' must choose what Nothing means. For example, GetValueOrDefault() turns Nothing into
		''' False.
		''' </summary>
		Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
			Get
				Return _PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_PRIMARYBUSINESS_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		''' <summary>
		''' The setter accepts any Decimal, including negative values or values above 1. No range
		''' check is made in this class.
		''' </summary>
		Public Property PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
			Get
				' Unlike the Boolean? flag above it, the factor is a plain Decimal, not a
				' Nullable. It can never be Nothing, so an unset value and an explicit 0 read back
				' alike as 0.
				Return _PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				_PRIMARYBUSINESS_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

		''' <summary>
		''' The reciprocal flag and factor are stored apart from the primary ones. Setting either
		''' side copies nothing to the other.
		''' </summary>
		Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
			Get
				Return _PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_PRIMARYBUSINESS_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		Public Property PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return _PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				_PRIMARYBUSINESS_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

		''' <summary>
		''' The recognition type code IDs follow the same Guid? rules as the other code IDs, and
		''' primary and reciprocal are set independently.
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
		''' A DateTime? start date is kept with whatever time of day and Kind the caller passes.
		''' Nothing here trims it to midnight or converts between local time and UTC.
		''' </summary>
		Public Property EMAILADDRESS_STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _EMAILADDRESS_STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_EMAILADDRESS_STARTDATE = value
			End Set
		End Property

		''' <summary>
		''' The three email start dates (own, spouse and primary business) are separate values.
		''' Setting one never fills in another.
		''' </summary>
		Public Property SPOUSE_EMAILADDRESS_STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _SPOUSE_EMAILADDRESS_STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_SPOUSE_EMAILADDRESS_STARTDATE = value
			End Set
		End Property

		Public Property PRIMARYBUSINESS_EMAILADDRESS_STARTDATE() As System.Nullable(Of System.DateTime)
			Get
				Return _PRIMARYBUSINESS_EMAILADDRESS_STARTDATE
			End Get
			Set(ByVal value As System.Nullable(Of System.DateTime))
				_PRIMARYBUSINESS_EMAILADDRESS_STARTDATE = value
			End Set
		End Property

		''' <summary>
		''' The SPOUSE_ soft credit and recognition properties repeat the PRIMARYBUSINESS_ set with
		''' the same types. Each is held on its own, with no link between the two groups.
		''' </summary>
		Public Property SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
			Get
				Return _SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SPOUSE_PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		''' <summary>
		''' As with the other match factors, 0 here covers both "never set" and "set to zero".
		''' </summary>
		Public Property SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return _SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				_SPOUSE_PRIMARYSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

		Public Property SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As System.Nullable(Of System.Boolean)
			Get
				Return _SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				_SPOUSE_RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
			End Set
		End Property

		Public Property SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
			Get
				Return _SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR
			End Get
			Set(ByVal value As Decimal)
				_SPOUSE_RECIPROCALSOFTCREDITMATCHFACTOR = value
			End Set
		End Property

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

		#Region "DataFormPartDataBase implementation"

		''' <summary>
		''' The property is ReadOnly and holds no per-instance state. Each instance returns whatever
		''' ConstituentBatchRowAddForm3.SpecId holds at the time of the call.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				' This id ties the data to the ConstituentBatchRowAddForm3 spec. Keep the two
				' paired, because this class is read as data for whichever form the id names.
				Return ConstituentBatchRowAddForm3.SpecId
			End Get
		End Property

		''' <summary>
		''' Nothing here catches errors, so any exception from BuildDataFormItemForSave passes
		''' straight to the caller of ToDataFormItem.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' This is called when the row is saved. It hands the building of the item to
			' BuildDataFormItemForSave rather than filling it here.
			Return Me.BuildDataFormItemForSave()
		End Function

		#End Region

	End Class

End Namespace
