' Standalone workflow activity that writes values into an OrganizationMergerAddDataFormData object
' supplied through its FormDataAssignValues base. It has the same seven arguments and the same
' copy rule as the merger add form activity: only arguments with a bound expression are applied.
' It does no loading and declares no catalog spec strings, so it only changes data that already
' exists.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities

Namespace AddForms.Constituent
    ''' <summary>
    ''' Assign values to the OrganizationMergerAddDataFormData.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "OrganizationMergerAddDataForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationMergerAddDataFormAssignValues
        Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationMergerAddDataFormData)

        ''' <summary>
        ''' Each property matches a field of the same name on the form data. Leaving a property
        ''' unbound keeps the field's current value rather than clearing it.
        ''' </summary>
        Public Property SECONDARYORGID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property CREATENEWORG As InArgument(Of System.Nullable(Of Boolean))
        Public Property NEWORGNAME As InArgument(Of String)
        Public Property MOVECHILDREN As InArgument(Of System.Nullable(Of Boolean))
        Public Property MERGERDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property INACTIVEREASON As InArgument(Of System.Nullable(Of System.Guid))
        Public Property INACTIVEDETAIL As InArgument(Of String)

        ''' <summary>
        ''' Goes through the seven arguments in order and assigns each bound one. If SECONDARYORGID
        ''' and CREATENEWORG are bound and the rest are not, only those two fields change. A bound
        ''' argument that yields Nothing sets its field to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationMergerAddDataFormData)
			Dim exp As Activity
			exp = Me.SECONDARYORGID.Expression
			If exp IsNot Nothing Then
				fd.SECONDARYORGID = Me.SECONDARYORGID.Get(context)
			End If
			exp = Me.CREATENEWORG.Expression
			If exp IsNot Nothing Then
				fd.CREATENEWORG = Me.CREATENEWORG.Get(context)
			End If
			exp = Me.NEWORGNAME.Expression
			If exp IsNot Nothing Then
				fd.NEWORGNAME = Me.NEWORGNAME.Get(context)
			End If
			exp = Me.MOVECHILDREN.Expression
			If exp IsNot Nothing Then
				fd.MOVECHILDREN = Me.MOVECHILDREN.Get(context)
			End If
			exp = Me.MERGERDATE.Expression
			If exp IsNot Nothing Then
				fd.MERGERDATE = Me.MERGERDATE.Get(context)
			End If
			exp = Me.INACTIVEREASON.Expression
			If exp IsNot Nothing Then
				fd.INACTIVEREASON = Me.INACTIVEREASON.Get(context)
			End If
			' This is the last field. INACTIVEDETAIL is a plain String, so a null arrives as
			' Nothing without needing a Nullable wrapper.
			exp = Me.INACTIVEDETAIL.Expression
			If exp IsNot Nothing Then
				fd.INACTIVEDETAIL = Me.INACTIVEDETAIL.Get(context)
			End If

        End Sub

    End Class
End Namespace
