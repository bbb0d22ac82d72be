Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

  ''' <summary>
  ''' Workflow activity that writes its bound arguments onto the form data it is handed. fd is
  ''' changed in place, so any field whose argument is unbound keeps the value it already had.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToOrganizationEditForm (Assign Values)")> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationEditFormAssignValues
    Inherits FormDataAssignValues(Of WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

#Region "Custom Properties"

    ''' <summary>
    ''' This is the same argument set as the edit form activity. An unbound argument leaves its
    ''' field as it was.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' STARTDATE and ENDDATE are copied separately, with no check of their order, so an end date
    ''' before the start date passes through unchanged.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of Nullable(Of Date))
    Public Property ENDDATE As InArgument(Of Nullable(Of Date))
    Public Property COMMENTS As InArgument(Of String)
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' The soft credit flag and its match factor are separate arguments. Nothing here ties one to
    ''' the other, so binding the flag does not set a factor.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' Decimal, not nullable. A bound factor always writes a number, so binding Nothing writes 0
    ''' rather than leaving the field unchanged.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' This factor is typed Decimal just like the primary factor. Binding it to 0.5 writes 0.5, and
    ''' binding an expression that yields Nothing writes 0.
    ''' </summary>
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property ISPARENTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' Adding a property here is not enough. It also needs its own block in AssignValuesToFormData,
    ''' or its value is never copied.
    ''' </summary>
    Public Property ISPARENTRECIPROCAL As InArgument(Of Nullable(Of Boolean))

#End Region

#Region "Overridden Methods"

    ''' <summary>
    ''' Only arguments with an Expression are copied. A bound expression yielding Nothing clears the
    ''' field. This mapping must stay identical to the edit form activity's, or the two activities
    ''' will fill the form differently.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

      ' The Expression test is what separates an unbound argument from a bound one. For example,
      ' with only STARTDATE bound, just fd.STARTDATE changes and the other 13 fields stay as they
      ' were.
      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      End If
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
        fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      End If
      If Me.STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If Me.ENDDATE.Expression IsNot Nothing Then
        fd.ENDDATE = Me.ENDDATE.Get(context)
      End If
      If Me.COMMENTS.Expression IsNot Nothing Then
        fd.COMMENTS = Me.COMMENTS.Get(context)
      End If
      If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
        fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
      End If
      ' No block reads fd or any other argument, so each assignment depends only on its own
      ' argument.
      If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
        fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If
      If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
        fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      End If
      If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
        fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If
      If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
        fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      End If
      If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
      End If
      If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
      End If
      ' ISPARENTRELATIONSHIP and ISPARENTRECIPROCAL are copied independently of each other, and
      ' this code does not keep the two consistent.
      If Me.ISPARENTRELATIONSHIP.Expression IsNot Nothing Then
        fd.ISPARENTRELATIONSHIP = Me.ISPARENTRELATIONSHIP.Get(context)
      End If
      If Me.ISPARENTRECIPROCAL.Expression IsNot Nothing Then
        fd.ISPARENTRECIPROCAL = Me.ISPARENTRECIPROCAL.Get(context)
      End If
    End Sub

#End Region

  End Class

End Namespace
