' Workflow activity that writes address edit form fields onto an AddressEditFormData instance,
' taking them from fifteen optional workflow arguments. Each argument is copied only when an
' expression is bound to it, so fd keeps every field the workflow does not set. The form data type
' is shared with AddressEditFormLoad and AddressEditFormSave. This means data from the load step
' can be adjusted here before a save.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address


Namespace EditForms.Address

   <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressEditForm (Assign Values)")>
   Public NotInheritable Class AddressEditFormAssignValues
      Inherits FormDataAssignValues(Of AddressEditFormData)

#Region "Dynamic Arguments"

      ''' <summary>
      ''' Nullable argument types let a bound expression yield Nothing for codes, IDs and flags, not
      ''' only for the string fields.
      ''' </summary>
      Public Property ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))

      Public Property ADDRESSBLOCK As InArgument(Of String)

      Public Property CITY As InArgument(Of String)

      Public Property STATEID As InArgument(Of Nullable(Of Guid))

      Public Property POSTCODE As InArgument(Of String)

      Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))

      Public Property CART As InArgument(Of String)

      Public Property DPC As InArgument(Of String)

      Public Property LOT As InArgument(Of String)

      ''' <summary>
      ''' STARTDATE and ENDDATE carry MonthDay values and are copied as they are, with no check that
      ''' one comes before the other.
      ''' </summary>
      Public Property STARTDATE As InArgument(Of MonthDay)

      Public Property ENDDATE As InArgument(Of MonthDay)

      Public Property [PRIMARY] As InArgument(Of Nullable(Of Boolean))

      Public Property DONOTMAIL As InArgument(Of Nullable(Of Boolean))

      Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Nullable(Of Boolean))

      Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Nullable(Of Boolean))

#End Region

#Region "AssignValuesToFormData"

      ''' <summary>
      ''' Works on fd in place: each bound argument is evaluated in the given context and written to
      ''' the matching field, and nothing is returned.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As AddressEditFormData)

         ' Example: if only CITY and POSTCODE are bound, those two fields change and the other
         ' thirteen keep whatever fd already held. A bound expression that yields Nothing still
         ' overwrites its field.
         If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
         If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
         If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
         If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
         If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
         If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
         If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
         If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
         If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
         If (Me.STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
         If (Me.ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
         If (Me.PRIMARY.Expression IsNot Nothing) Then fd.PRIMARY = Me.PRIMARY.Get(context)
         If (Me.DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
         If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
         If (Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)

      End Sub

#End Region

   End Class

End Namespace
