Option Strict On
Option Explicit On

Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentBatchRow

Namespace EditForms.ConstituentBatchRow
    '''<summary>
    '''Used to retrieve and save data when validating addresses.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
      "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituentBatchAddressValidationEditDataForm (Assign Values)")> _
    Public NotInheritable Class ConstituentBatchAddressValidationEditDataFormAssignValues
        Inherits FormDataAssignValues(Of ConstituentBatchAddressValidationEditDataFormData)

        Public Property ADDRESS_COUNTRYID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property ADDRESS_ADDRESSBLOCK As InArgument(Of String)

        Public Property ADDRESS_CITY As InArgument(Of String)

        Public Property ADDRESS_STATEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property ADDRESS_POSTCODE As InArgument(Of String)

        Public Property ADDRESS_CART As InArgument(Of String)

        Public Property ADDRESS_DPC As InArgument(Of String)

        Public Property ADDRESS_LOT As InArgument(Of String)

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property ADDRESS_CERTIFICATIONDATA As InArgument(Of Global.System.Nullable(Of Integer))

        Public Property ADDRESS_COUNTYCODEID As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As ConstituentBatchAddressValidationEditDataFormData)
            If (Me.ADDRESS_COUNTRYID.Expression IsNot Nothing) Then
                fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
            End If

            If (Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing) Then
                fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
            End If

            If (Me.ADDRESS_CITY.Expression IsNot Nothing) Then
                fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
            End If

            If (Me.ADDRESS_STATEID.Expression IsNot Nothing) Then
                fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
            End If

            If (Me.ADDRESS_POSTCODE.Expression IsNot Nothing) Then
                fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
            End If

            If (Me.ADDRESS_CART.Expression IsNot Nothing) Then
                fd.ADDRESS_CART = Me.ADDRESS_CART.Get(context)
            End If

            If (Me.ADDRESS_DPC.Expression IsNot Nothing) Then
                fd.ADDRESS_DPC = Me.ADDRESS_DPC.Get(context)
            End If

            If (Me.ADDRESS_LOT.Expression IsNot Nothing) Then
                fd.ADDRESS_LOT = Me.ADDRESS_LOT.Get(context)
            End If

            If (Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
                fd.ADDRESS_CONGRESSIONALDISTRICTCODEID = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID.Get(context)
            End If

            If (Me.ADDRESS_CERTIFICATIONDATA.Expression IsNot Nothing) Then
                fd.ADDRESS_CERTIFICATIONDATA = Me.ADDRESS_CERTIFICATIONDATA.Get(context)
            End If

            If (Me.ADDRESS_COUNTYCODEID.Expression IsNot Nothing) Then
                fd.ADDRESS_COUNTYCODEID = Me.ADDRESS_COUNTYCODEID.Get(context)
            End If
        End Sub
    End Class

End Namespace
