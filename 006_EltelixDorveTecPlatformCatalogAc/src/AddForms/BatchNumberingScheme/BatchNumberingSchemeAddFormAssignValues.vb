' Defines a workflow activity that only writes bound input arguments into a
' BatchNumberingSchemeAddFormData object, with no loading step of its own. AssignValuesToFormData
' overrides the FormDataAssignValues base. It checks each of the nine arguments and copies the
' value into the matching field of fd only when that argument is bound to an expression, so the
' fields of unbound arguments keep whatever fd already held.
Imports System.CodeDom.Compiler
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.BatchNumberingScheme

Namespace AddForms.BatchNumberingScheme

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchNumberingSchemeAddForm (Assign Values)")> _
	Public NotInheritable Class BatchNumberingSchemeAddFormAssignValues

		Inherits FormDataAssignValues(Of BatchNumberingSchemeAddFormData)

#Region "Form Properties"
        Public Property NAME() As InArgument(Of String)

        ''' <summary>
        ''' STARTSEQUENCE is Nullable, so a bound expression may yield Nothing rather than having to
        ''' supply a number.
        ''' </summary>
        Public Property STARTSEQUENCE() As InArgument(Of Nullable(Of Integer))

        ''' <summary>
        ''' SEQUENCEPLACECODE and the other code arguments use enumerations nested in the form data
        ''' class and are not Nullable, so a bound one always supplies an enumeration member.
        ''' </summary>
        Public Property SEQUENCEPLACECODE() As InArgument(Of BatchNumberingSchemeAddFormData.SEQUENCEPLACECODEVALUES)

        Public Property INCLUDELABEL() As InArgument(Of Nullable(Of Boolean))

        Public Property USERDEFINEDLABEL() As InArgument(Of String)

        Public Property LABELPLACECODE() As InArgument(Of BatchNumberingSchemeAddFormData.LABELPLACECODEVALUES)

        Public Property INCLUDEDATEFORMAT() As InArgument(Of Nullable(Of Boolean))

        Public Property DATEFORMATCODE() As InArgument(Of BatchNumberingSchemeAddFormData.DATEFORMATCODEVALUES)

        Public Property DATEFORMATPLACECODE() As InArgument(Of BatchNumberingSchemeAddFormData.DATEFORMATPLACECODEVALUES)

#End Region

        ''' <summary>
        ''' Assigns the values of the bound arguments to the form data.
        ''' </summary>
        ''' <param name="context">The activity context.</param>
        ''' <param name="fd">The Add Form Data defined in the entity proxy.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As BatchNumberingSchemeAddFormData)

            ' This is the same bound-or-not test used by every block below: Expression is Nothing
            ' for an unbound argument. With only NAME and STARTSEQUENCE bound, just those two
            ' fields change and the other seven keep their existing values. A bound expression
            ' that yields Nothing still overwrites its field.
            Dim _NAME As Activity = Me.NAME.Expression
            If TypeOf _NAME Is Activity Then
                fd.NAME = Me.NAME.Get(context)
            End If
            Dim _STARTSEQUENCE As Activity = Me.STARTSEQUENCE.Expression
            If TypeOf _STARTSEQUENCE Is Activity Then
                fd.STARTSEQUENCE = Me.STARTSEQUENCE.Get(context)
            End If
            Dim _SEQUENCEPLACECODE As Activity = Me.SEQUENCEPLACECODE.Expression
            If TypeOf _SEQUENCEPLACECODE Is Activity Then
                fd.SEQUENCEPLACECODE = Me.SEQUENCEPLACECODE.Get(context)
            End If
            Dim _INCLUDELABEL As Activity = Me.INCLUDELABEL.Expression
            If TypeOf _INCLUDELABEL Is Activity Then
                fd.INCLUDELABEL = Me.INCLUDELABEL.Get(context)
            End If
            Dim _USERDEFINEDLABEL As Activity = Me.USERDEFINEDLABEL.Expression
            If TypeOf _USERDEFINEDLABEL Is Activity Then
                ' USERDEFINEDLABEL is copied whenever it is bound, whatever INCLUDELABEL holds;
                ' nothing here links the two fields or checks one against the other.
                fd.USERDEFINEDLABEL = Me.USERDEFINEDLABEL.Get(context)
            End If
            Dim _LABELPLACECODE As Activity = Me.LABELPLACECODE.Expression
            If TypeOf _LABELPLACECODE Is Activity Then
                fd.LABELPLACECODE = Me.LABELPLACECODE.Get(context)
            End If
            Dim _INCLUDEDATEFORMAT As Activity = Me.INCLUDEDATEFORMAT.Expression
            If TypeOf _INCLUDEDATEFORMAT Is Activity Then
                fd.INCLUDEDATEFORMAT = Me.INCLUDEDATEFORMAT.Get(context)
            End If
            Dim _DATEFORMATCODE As Activity = Me.DATEFORMATCODE.Expression
            If TypeOf _DATEFORMATCODE Is Activity Then
                fd.DATEFORMATCODE = Me.DATEFORMATCODE.Get(context)
            End If
            Dim _DATEFORMATPLACECODE As Activity = Me.DATEFORMATPLACECODE.Expression
            If TypeOf _DATEFORMATPLACECODE Is Activity Then
                ' The blocks are independent of each other, so their order does not change the
                ' result. A new form field needs a new property and a matching block.
                fd.DATEFORMATPLACECODE = Me.DATEFORMATPLACECODE.Get(context)
            End If

        End Sub

    End Class

End Namespace
