#Region "Generated code.  Do not modify."
Option Strict On
Option Explicit On
Option Infer On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    <GeneratedCode("BBMetalWeb", "2010.7.1.0"),
    ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm2")>
    <Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
    Public NotInheritable Class AddressEditForm2
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm2Data)

        Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of System.Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))

        Public Property CART As InArgument(Of String)

        Public Property DPC As InArgument(Of String)

        Public Property LOT As InArgument(Of String)

        Public Property STARTDATE As InArgument(Of MonthDay)

        Public Property ENDDATE As InArgument(Of MonthDay)

        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))

        Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))

        Public Property VALIDATIONMESSAGE As InArgument(Of String)

        Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

        Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))

        Protected Overrides Sub AssignValuesToFormData(ByVal [context] As CodeActivityContext, ByVal fd As AddressEditForm2Data)
            If Not Me.ADDRESSTYPECODEID.Expression Is Nothing Then
                fd.ADDRESSTYPECODEID = [context].GetValue(Me.ADDRESSTYPECODEID)
            End If

            If Not Me.ADDRESSBLOCK.Expression Is Nothing Then
                fd.ADDRESSBLOCK = [context].GetValue(Me.ADDRESSBLOCK)
            End If

            If Not Me.CITY.Expression Is Nothing Then
                fd.CITY = [context].GetValue(Me.CITY)
            End If

            If Not Me.STATEID.Expression Is Nothing Then
                fd.STATEID = [context].GetValue(Me.STATEID)
            End If

            If Not Me.POSTCODE.Expression Is Nothing Then
                fd.POSTCODE = [context].GetValue(Me.POSTCODE)
            End If

            If Not Me.COUNTRYID.Expression Is Nothing Then
                fd.COUNTRYID = [context].GetValue(Me.COUNTRYID)
            End If

            If Not Me.CART.Expression Is Nothing Then
                fd.CART = [context].GetValue(Me.CART)
            End If

            If Not Me.DPC.Expression Is Nothing Then
                fd.DPC = [context].GetValue(Me.DPC)
            End If

            If Not Me.LOT.Expression Is Nothing Then
                fd.LOT = [context].GetValue(Me.LOT)
            End If

            If Not Me.STARTDATE.Expression Is Nothing Then
                fd.STARTDATE = [context].GetValue(Me.STARTDATE)
            End If

            If Not Me.ENDDATE.Expression Is Nothing Then
                fd.ENDDATE = [context].GetValue(Me.ENDDATE)
            End If

            If Not Me.PRIMARY.Expression Is Nothing Then
                fd.PRIMARY = [context].GetValue(Me.PRIMARY)
            End If

            If Not Me.DONOTMAIL.Expression Is Nothing Then
                fd.DONOTMAIL = [context].GetValue(Me.DONOTMAIL)
            End If

            If Not Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression Is Nothing Then
                fd.UPDATEMATCHINGSPOUSEADDRESSES = [context].GetValue(Me.UPDATEMATCHINGSPOUSEADDRESSES)
            End If

            If Not Me.OMITFROMVALIDATION.Expression Is Nothing Then
                fd.OMITFROMVALIDATION = [context].GetValue(Me.OMITFROMVALIDATION)
            End If

            If Not Me.COUNTYCODEID.Expression Is Nothing Then
                fd.COUNTYCODEID = [context].GetValue(Me.COUNTYCODEID)
            End If

            If Not Me.CONGRESSIONALDISTRICTCODEID.Expression Is Nothing Then
                fd.CONGRESSIONALDISTRICTCODEID = [context].GetValue(Me.CONGRESSIONALDISTRICTCODEID)
            End If

            If Not Me.STATEHOUSEDISTRICTCODEID.Expression Is Nothing Then
                fd.STATEHOUSEDISTRICTCODEID = [context].GetValue(Me.STATEHOUSEDISTRICTCODEID)
            End If

            If Not Me.STATESENATEDISTRICTCODEID.Expression Is Nothing Then
                fd.STATESENATEDISTRICTCODEID = [context].GetValue(Me.STATESENATEDISTRICTCODEID)
            End If

            If Not Me.LOCALPRECINCTCODEID.Expression Is Nothing Then
                fd.LOCALPRECINCTCODEID = [context].GetValue(Me.LOCALPRECINCTCODEID)
            End If

            If Not Me.INFOSOURCECODEID.Expression Is Nothing Then
                fd.INFOSOURCECODEID = [context].GetValue(Me.INFOSOURCECODEID)
            End If

            If Not Me.REGIONCODEID.Expression Is Nothing Then
                fd.REGIONCODEID = [context].GetValue(Me.REGIONCODEID)
            End If

            If Not Me.LASTVALIDATIONATTEMPTDATE.Expression Is Nothing Then
                fd.LASTVALIDATIONATTEMPTDATE = [context].GetValue(Me.LASTVALIDATIONATTEMPTDATE)
            End If

            If Not Me.VALIDATIONMESSAGE.Expression Is Nothing Then
                fd.VALIDATIONMESSAGE = [context].GetValue(Me.VALIDATIONMESSAGE)
            End If

            If Not Me.CERTIFICATIONDATA.Expression Is Nothing Then
                fd.CERTIFICATIONDATA = [context].GetValue(Me.CERTIFICATIONDATA)
            End If

            If Not Me.UPDATECONTACTS.Expression Is Nothing Then
                fd.UPDATECONTACTS = [context].GetValue(Me.UPDATECONTACTS)
            End If
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal [context] As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm2Data
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Address Edit Form 2"
            End Get
        End Property

        ''' <summary>
        ''' Used to describe the function of the dataform.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit an address."
            End Get
        End Property

        ''' <summary>
        ''' Used to group the dataform by record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Address"
            End Get
        End Property

    End Class
End Namespace
#End Region
