' A workflow activity that writes bound input arguments onto a Form 2 data object without loading
' or saving anything itself; it is compiled only outside Silverlight builds. Its sixteen arguments
' and its assignment body match those of IndividualBiographicalEditForm2 one for one. Unlike that
' activity, it declares no designer attribute, only toolbox information.
#If Not SILVERLIGHT Then
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Constituent
'----------------------------------------------------------
' global::Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.IndividualBiographicalEditForm2Data
'----------------------------------------------------------
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualBiographicalEditForm2 (Assign Values)")> _
Public NotInheritable Class IndividualBiographicalEditForm2AssignValues
	Inherits FormDataAssignValues(Of IndividualBiographicalEditForm2Data)

	''' <summary>
	''' Every argument is optional; an unbound one leaves the matching field of the incoming data
	''' untouched.
	''' </summary>
	Public Property LASTNAME As InArgument(Of String)
	Public Property FIRSTNAME As InArgument(Of String)
	Public Property MIDDLENAME As InArgument(Of String)
	Public Property MAIDENNAME As InArgument(Of String)
	Public Property NICKNAME As InArgument(Of String)
	Public Property TITLECODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	Public Property SUFFIXCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	''' <summary>
	''' GENDERCODE uses the non-nullable enum nested in the data class, so binding it always writes
	''' some value.
	''' </summary>
	Public Property GENDERCODE As InArgument(Of IndividualBiographicalEditForm2Data.GENDERCODEVALUES)
	Public Property BIRTHDATE As InArgument(Of FuzzyDate)
	Public Property GIVESANONYMOUSLY As InArgument(Of Global.System.Nullable(Of Boolean))
	''' <summary>
	''' The two image byte arrays and PICTURECHANGED are copied as three independent values; the
	''' flag is not derived from whether the bytes differ.
	''' </summary>
	Public Property PICTURE As InArgument(Of Global.System.Byte())
	Public Property PICTURETHUMBNAIL As InArgument(Of Global.System.Byte())
	Public Property PICTURECHANGED As InArgument(Of Global.System.Nullable(Of Boolean))
	Public Property WEBADDRESS As InArgument(Of String)
	Public Property MARITALSTATUSCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))
	Public Property JOBTITLE As InArgument(Of String)

	''' <summary>
	''' Copies each bound argument into fd in declaration order. Because the check is on Expression,
	''' an argument bound to an expression returning Nothing still writes Nothing. For example,
	''' binding only JOBTITLE and WEBADDRESS changes exactly those two fields of fd and no others.
	''' </summary>
	Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As IndividualBiographicalEditForm2Data)

		If LASTNAME.Expression IsNot Nothing Then fd.LASTNAME = LASTNAME.Get(context)
		If FIRSTNAME.Expression IsNot Nothing Then fd.FIRSTNAME = FIRSTNAME.Get(context)
		If MIDDLENAME.Expression IsNot Nothing Then fd.MIDDLENAME = MIDDLENAME.Get(context)
		If MAIDENNAME.Expression IsNot Nothing Then fd.MAIDENNAME = MAIDENNAME.Get(context)
		If NICKNAME.Expression IsNot Nothing Then fd.NICKNAME = NICKNAME.Get(context)
		If TITLECODEID.Expression IsNot Nothing Then fd.TITLECODEID = TITLECODEID.Get(context)
		If SUFFIXCODEID.Expression IsNot Nothing Then fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
		If GENDERCODE.Expression IsNot Nothing Then fd.GENDERCODE = GENDERCODE.Get(context)
		If BIRTHDATE.Expression IsNot Nothing Then fd.BIRTHDATE = BIRTHDATE.Get(context)
		If GIVESANONYMOUSLY.Expression IsNot Nothing Then fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
		If PICTURE.Expression IsNot Nothing Then fd.PICTURE = PICTURE.Get(context)
		If PICTURETHUMBNAIL.Expression IsNot Nothing Then fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
		If PICTURECHANGED.Expression IsNot Nothing Then fd.PICTURECHANGED = PICTURECHANGED.Get(context)
		If WEBADDRESS.Expression IsNot Nothing Then fd.WEBADDRESS = WEBADDRESS.Get(context)
		If MARITALSTATUSCODEID.Expression IsNot Nothing Then fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
		If JOBTITLE.Expression IsNot Nothing Then fd.JOBTITLE = JOBTITLE.Get(context)

	End Sub

End Class

End Namespace
#End If
