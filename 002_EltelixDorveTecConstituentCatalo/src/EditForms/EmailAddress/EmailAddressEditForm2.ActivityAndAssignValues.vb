' Exposes an email address edit form to workflows as two activities that share one set of eleven
' inputs. The assign-values activity only writes workflow inputs into a form data object it is
' handed. The edit-form activity does the same and also loads the record through the web API
' client and reports fixed catalog names. In both classes, AssignValuesToFormData changes the
' given form data in place, one field per input, and touches a field only when that input has an
' expression bound. The inputs and their checks are duplicated line for line in both classes, so a
' field added to one needs the same property and block in the other.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.EmailAddress

    ''' <summary>This dataform template is used to edit email addresses.</summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "EmailAddressEditForm2 (Assign Values)")>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class EmailAddressEditForm2AssignValues
        Inherits FormDataAssignValues(Of EmailAddressEditForm2Data)


        ''' <summary>
        ''' Every input is a nullable type or a String, so a bound expression can clear a field: if
        ''' the expression yields Nothing, the form data field becomes Nothing rather than being
        ''' skipped.
        ''' </summary>
        Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EMAILADDRESS As InArgument(Of String)

        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Both UPDATEMATCHING flags are only passed into the form data here; nothing in this class
        ''' acts on them.
        ''' </summary>
        Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property INFOSOURCECOMMENTS As InArgument(Of String)

        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of Guid))

        Public Property [STARTDATE] As InArgument(Of System.Nullable(Of DateTime))

        Public Property [ENDDATE] As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' The test is on Expression, not on the evaluated value, which separates an input left
        ''' empty in the designer from one bound to a null result. For example, if only EMAILADDRESS
        ''' is bound and PRIMARY is left empty, fd gets the new address and keeps whatever PRIMARY
        ''' value it already held. If PRIMARY is bound to an expression yielding Nothing, fd.PRIMARY
        ''' is set to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EmailAddressEditForm2Data)
            ' Each block reads and writes only its own field, so the order of the blocks does not
            ' affect the result, and a new input can be added anywhere in the list.
            If (Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
                fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
            End If
            If (Me.EMAILADDRESS.Expression IsNot Nothing) Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
            If (Me.[PRIMARY].Expression IsNot Nothing) Then
                fd.[PRIMARY] = Me.[PRIMARY].Get(context)
            End If
            If (Me.DONOTEMAIL.Expression IsNot Nothing) Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
            If (Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression IsNot Nothing) Then
                fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
            End If
            If (Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression IsNot Nothing) Then
                fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
            End If
            If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then
                fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            End If
            If (Me.INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
                fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            End If
            ' The rollback reason ID is copied like any other field; no check ties it to the other
            ' inputs.
            If (Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
                fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            End If
            ' STARTDATE and ENDDATE are copied independently, with no check that one comes before
            ' the other.
            If (Me.STARTDATE.Expression IsNot Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If (Me.ENDDATE.Expression IsNot Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
        End Sub


    End Class

    ''' <summary>This dataform template is used to edit email addresses.</summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "EmailAddressEditForm2")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class EmailAddressEditForm2
        Inherits EditForm(Of EmailAddressEditForm2Data)


        Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property EMAILADDRESS As InArgument(Of String)

        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property INFOSOURCECOMMENTS As InArgument(Of String)

        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Nullable(Of Guid))

        Public Property [STARTDATE] As InArgument(Of System.Nullable(Of DateTime))

        Public Property [ENDDATE] As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' Repeats the assign-values merge exactly: unbound inputs leave the form data untouched,
        ''' and bound inputs overwrite their field even with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As EmailAddressEditForm2Data)
            If (Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing) Then
                fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
            End If
            If (Me.EMAILADDRESS.Expression IsNot Nothing) Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
            If (Me.[PRIMARY].Expression IsNot Nothing) Then
                fd.[PRIMARY] = Me.[PRIMARY].Get(context)
            End If
            If (Me.DONOTEMAIL.Expression IsNot Nothing) Then
                fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
            End If
            If (Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression IsNot Nothing) Then
                fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
            End If
            If (Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression IsNot Nothing) Then
                fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
            End If
            If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then
                fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            End If
            If (Me.INFOSOURCECOMMENTS.Expression IsNot Nothing) Then
                fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            End If
            If (Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing) Then
                fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            End If
            If (Me.STARTDATE.Expression IsNot Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If (Me.ENDDATE.Expression IsNot Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Loading is handed straight to the web API client's LoadData with the provider and record
        ''' ID unchanged. No workflow inputs are applied here, so the result is the record as the
        ''' service returns it.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EmailAddressEditForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.EmailAddress.EmailAddressEditForm2.LoadData(provider, recordId)
        End Function

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The name, description and record type are fixed literals, with no lookup or
                ' formatting.
                Return "Email Address Edit Form 2"
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit email addresses."
            End Get
        End Property

        ''' <exclude />
        Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Email Address"
            End Get
        End Property

    End Class

End Namespace
