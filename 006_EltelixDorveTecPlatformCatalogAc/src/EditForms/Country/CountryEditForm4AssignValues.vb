' Workflow activity that copies bound input arguments onto a CountryEditForm4Data instance during
' execution. Each public InArgument pairs with the form-data field of the same name and type.
' AssignValuesToFormData writes only the arguments that have an expression bound, so any field
' left unbound keeps whatever value the form data already held. Values are read through the
' CodeActivityContext, so they reflect the workflow's state when the activity runs, and no
' assignment reads another field.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Country
    ''' <summary>Assigns values to the fields passed in.</summary>
    <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryEditForm4 (Assign Values)")>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CountryEditForm4AssignValues
        Inherits FormDataAssignValues(Of CountryEditForm4Data)

#Region "Members"
        ''' <summary>
        ''' Each argument is optional: leaving it unbound in the workflow means "do not touch this
        ''' field", not "clear it".
        ''' </summary>
        Public Property DESCRIPTION As InArgument(Of String)

        Public Property ABBREVIATION As InArgument(Of String)

        ''' <summary>
        ''' Nullable so a bound expression can deliberately store Nothing; that differs from an
        ''' unbound argument, which leaves the existing value in place.
        ''' </summary>
        Public Property COUNTRYADDRESSFORMATID As InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property INACTIVE As InArgument(Of System.Nullable(Of Boolean))

        Public Property ALLOWVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Typed with the enumeration nested in CountryEditForm4Data, so only that enumeration's
        ''' values can be assigned to the field.
        ''' </summary>
        Public Property VALIDATIONCOUNTRYCODE As InArgument(Of CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES)

        Public Property ADDRESSLABEL As InArgument(Of String)

        Public Property CITYLABEL As InArgument(Of String)

        Public Property REGIONLABEL As InArgument(Of String)

        Public Property POSTCODELABEL As InArgument(Of String)

        Public Property DPCLABEL As InArgument(Of String)

        Public Property CARTLABEL As InArgument(Of String)

        Public Property LOTLABEL As InArgument(Of String)

        Public Property COUNTYLABEL As InArgument(Of String)

        Public Property CONGRESSIONALDISTRICTLABEL As InArgument(Of String)

        Public Property STATEHOUSEDISTRICTLABEL As InArgument(Of String)

        Public Property STATESENATEDISTRICTLABEL As InArgument(Of String)

        Public Property LOCALPRECINCTLABEL As InArgument(Of String)

        ''' <summary>
        ''' Nullable Byte: a bound expression yielding a value outside 0 to 255 cannot be stored in
        ''' this argument's type.
        ''' </summary>
        Public Property PHONEFORMATCODE As InArgument(Of System.Nullable(Of Byte))

        Public Property COUNTRYCODE As InArgument(Of String)

        Public Property ISO3166 As InArgument(Of String)
#End Region

        ''' <summary>
        ''' Receives the form data instance and overwrites selected fields in place; it returns
        ''' nothing and creates no new instance.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CountryEditForm4Data)
#Region "Prolog"
            ' An argument with no Expression was never bound, so skipping it preserves the current
            ' field value instead of overwriting it with the type's default.
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then
                fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            End If
            If (Me.ABBREVIATION.Expression IsNot Nothing) Then
                fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
            End If
            ' A bound expression that evaluates to Nothing still runs this branch and clears the
            ' field; only an unbound argument leaves it alone.
            If (Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing) Then
                fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
            End If
            If (Me.INACTIVE.Expression IsNot Nothing) Then
                fd.INACTIVE = Me.INACTIVE.Get(context)
            End If
            If (Me.ALLOWVALIDATION.Expression IsNot Nothing) Then
                fd.ALLOWVALIDATION = Me.ALLOWVALIDATION.Get(context)
            End If
            ' Get evaluates the bound expression in the current context, so its value can change
            ' from one execution of the activity to the next.
            If (Me.VALIDATIONCOUNTRYCODE.Expression IsNot Nothing) Then
                fd.VALIDATIONCOUNTRYCODE = Me.VALIDATIONCOUNTRYCODE.Get(context)
            End If
            If (Me.ADDRESSLABEL.Expression IsNot Nothing) Then
                fd.ADDRESSLABEL = Me.ADDRESSLABEL.Get(context)
            End If
            If (Me.CITYLABEL.Expression IsNot Nothing) Then
                fd.CITYLABEL = Me.CITYLABEL.Get(context)
            End If
            If (Me.REGIONLABEL.Expression IsNot Nothing) Then
                fd.REGIONLABEL = Me.REGIONLABEL.Get(context)
            End If
            If (Me.POSTCODELABEL.Expression IsNot Nothing) Then
                fd.POSTCODELABEL = Me.POSTCODELABEL.Get(context)
            End If
            If (Me.DPCLABEL.Expression IsNot Nothing) Then
                fd.DPCLABEL = Me.DPCLABEL.Get(context)
            End If
            If (Me.CARTLABEL.Expression IsNot Nothing) Then
                fd.CARTLABEL = Me.CARTLABEL.Get(context)
            End If
            If (Me.LOTLABEL.Expression IsNot Nothing) Then
                fd.LOTLABEL = Me.LOTLABEL.Get(context)
            End If
            If (Me.COUNTYLABEL.Expression IsNot Nothing) Then
                fd.COUNTYLABEL = Me.COUNTYLABEL.Get(context)
            End If
            If (Me.CONGRESSIONALDISTRICTLABEL.Expression IsNot Nothing) Then
                fd.CONGRESSIONALDISTRICTLABEL = Me.CONGRESSIONALDISTRICTLABEL.Get(context)
            End If
            If (Me.STATEHOUSEDISTRICTLABEL.Expression IsNot Nothing) Then
                fd.STATEHOUSEDISTRICTLABEL = Me.STATEHOUSEDISTRICTLABEL.Get(context)
            End If
            If (Me.STATESENATEDISTRICTLABEL.Expression IsNot Nothing) Then
                fd.STATESENATEDISTRICTLABEL = Me.STATESENATEDISTRICTLABEL.Get(context)
            End If
            If (Me.LOCALPRECINCTLABEL.Expression IsNot Nothing) Then
                fd.LOCALPRECINCTLABEL = Me.LOCALPRECINCTLABEL.Get(context)
            End If
            ' Same guard pattern as every field above: check the binding, then evaluate and
            ' assign. A new argument added to the class needs its own block here, or it is never
            ' copied.
            If (Me.PHONEFORMATCODE.Expression IsNot Nothing) Then
                fd.PHONEFORMATCODE = Me.PHONEFORMATCODE.Get(context)
            End If
            If (Me.COUNTRYCODE.Expression IsNot Nothing) Then
                fd.COUNTRYCODE = Me.COUNTRYCODE.Get(context)
            End If
            ' Last of the independent checks; because no block depends on another, their order
            ' does not affect the resulting form data.
            If (Me.ISO3166.Expression IsNot Nothing) Then
                fd.ISO3166 = Me.ISO3166.Get(context)
            End If
#End Region
        End Sub

    End Class
End Namespace
