' Exposes the business process export-format edit form as four workflow activities that share one
' form-data type: a combined edit activity, a load-only activity, an assign-values activity and a
' save activity. The combined and assign-values activities carry the same twelve optional input
' arguments. These cover currency symbol, group separator, decimal separator and decimal digits,
' each paired with a display-setting code, plus four date and time format strings. Both activities
' copy every argument that has a bound expression onto the form data in AssignValuesToFormData and
' leave the rest untouched. The combined and load activities fetch the record through the web API
' client's LoadData with the provider and record ID, and the combined, load and save activities
' report the same catalog name, description and record type.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace EditForms.BusinessProcess

	''' <summary>
	''' The toolbox attribute gives the embedded icon resource and the label shown in the designer
	''' toolbox, and the Designer attribute binds this activity to EditFormDesigner; the Load and
	''' Save classes below each name a different designer, while the assign-values class names none.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessExportFormatEditForm"),  _
	 ComponentModel.Designer(GetType(EditFormDesigner))>  _
	Public NotInheritable Class BusinessProcessExportFormatEditForm
		Inherits EditForm(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
	
		''' <summary>
		''' Each display-setting code argument is typed by a nested VALUES type of the form data, so
		''' an expression bound to it must produce a member of that type and cannot carry a
		''' free-form value.
		''' </summary>
		Private _CURRENCYSYMBOLDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
	
		''' <summary>
		''' String arguments are copied as given: a bound expression that evaluates to Nothing
		''' writes Nothing to the form data, which is not the same as leaving the argument unbound
		''' and keeping the value fd already holds.
		''' </summary>
		Private _CURRENCYSYMBOL As InArgument(Of System.String)
	
		Private _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYGROUPSEPARATOR As InArgument(Of System.String)
	
		Private _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYDECIMALSEPARATOR As InArgument(Of System.String)
	
		Private _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
	
		''' <summary>
		''' Nullable so a bound expression can clear the digit count as well as set it: an
		''' expression yielding 2 writes 2, while one yielding Nothing writes an empty value instead
		''' of being skipped.
		''' </summary>
		Private _CURRENCYDECIMALDIGITS As InArgument(Of Global.System.Nullable(Of System.Int32))
	
		''' <summary>
		''' The four format strings have no display-setting code beside them, and this class neither
		''' parses nor checks them before they reach the form data.
		''' </summary>
		Private _DATEFORMAT As InArgument(Of System.String)
	
		Private _FUZZYDATEFORMAT As InArgument(Of System.String)
	
		Private _MONTHDAYFORMAT As InArgument(Of System.String)
	
		Private _HOURMINUTEFORMAT As InArgument(Of System.String)
	
		''' <summary>
		''' Each public property simply stores and returns the argument object so the designer can
		''' bind an expression to it; the value itself is only read later, against an activity
		''' context, in AssignValuesToFormData.
		''' </summary>
		Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYSYMBOLDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYSYMBOLDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYSYMBOL() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYSYMBOL
			End Get
		
			Set
				Me._CURRENCYSYMBOL = value
			End Set
		End Property
	
		Public Property CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYGROUPSEPARATOR() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYGROUPSEPARATOR
			End Get
		
			Set
				Me._CURRENCYGROUPSEPARATOR = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALSEPARATOR() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYDECIMALSEPARATOR
			End Get
		
			Set
				Me._CURRENCYDECIMALSEPARATOR = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALDIGITS() As InArgument(Of Global.System.Nullable(Of System.Int32))
			Get
				Return Me._CURRENCYDECIMALDIGITS
			End Get
		
			Set
				Me._CURRENCYDECIMALDIGITS = value
			End Set
		End Property
	
		Public Property DATEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._DATEFORMAT
			End Get
		
			Set
				Me._DATEFORMAT = value
			End Set
		End Property
	
		Public Property FUZZYDATEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._FUZZYDATEFORMAT
			End Get
		
			Set
				Me._FUZZYDATEFORMAT = value
			End Set
		End Property
	
		Public Property MONTHDAYFORMAT() As InArgument(Of System.String)
			Get
				Return Me._MONTHDAYFORMAT
			End Get
		
			Set
				Me._MONTHDAYFORMAT = value
			End Set
		End Property
	
		Public Property HOURMINUTEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._HOURMINUTEFORMAT
			End Get
		
			Set
				Me._HOURMINUTEFORMAT = value
			End Set
		End Property
	
		''' <summary>
		''' Copies onto fd only those arguments whose Expression is set, one independent block per
		''' field. For example, with just DATEFORMAT bound to a format string and
		''' CURRENCYDECIMALDIGITS bound to an expression yielding Nothing, fd.DATEFORMAT takes the
		''' string, fd.CURRENCYDECIMALDIGITS becomes empty, and the other ten fields keep the values
		''' fd already held.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
			' The Expression test is what tells an argument left unset in the designer from one
			' set on purpose; without it, every unbound argument would also be read and would
			' overwrite fd with whatever Get returns for it.
			If Not (Me.CURRENCYSYMBOLDISPLAYSETTINGCODE.Expression Is Nothing) Then
				' Get evaluates the bound expression in the current context, so the value is
				' decided when the activity runs, not when the workflow is designed.
				Dim CURRENCYSYMBOLDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES = Me.CURRENCYSYMBOLDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYSYMBOL.Expression Is Nothing) Then
				Dim CURRENCYSYMBOLArgValue As System.String = Me.CURRENCYSYMBOL.Get(context)
				fd.CURRENCYSYMBOL = CURRENCYSYMBOLArgValue
			End If
		
			' Each display-setting code and its companion value are assigned in separate blocks,
			' so binding a code without its value, or the reverse, changes only the one that is
			' bound.
			If Not (Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES = Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYGROUPSEPARATOR.Expression Is Nothing) Then
				Dim CURRENCYGROUPSEPARATORArgValue As System.String = Me.CURRENCYGROUPSEPARATOR.Get(context)
				fd.CURRENCYGROUPSEPARATOR = CURRENCYGROUPSEPARATORArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES = Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALSEPARATOR.Expression Is Nothing) Then
				Dim CURRENCYDECIMALSEPARATORArgValue As System.String = Me.CURRENCYDECIMALSEPARATOR.Get(context)
				fd.CURRENCYDECIMALSEPARATOR = CURRENCYDECIMALSEPARATORArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES = Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALDIGITS.Expression Is Nothing) Then
				' The nullable type passes straight through: no conversion or range check happens
				' here, so whatever integer the expression yields, negative or large, reaches fd
				' unchanged.
				Dim CURRENCYDECIMALDIGITSArgValue As Global.System.Nullable(Of System.Int32) = Me.CURRENCYDECIMALDIGITS.Get(context)
				fd.CURRENCYDECIMALDIGITS = CURRENCYDECIMALDIGITSArgValue
			End If
		
			' A bound expression returning an empty string writes that empty string to fd, which
			' differs from leaving the argument unbound and keeping the existing format.
			If Not (Me.DATEFORMAT.Expression Is Nothing) Then
				Dim DATEFORMATArgValue As System.String = Me.DATEFORMAT.Get(context)
				fd.DATEFORMAT = DATEFORMATArgValue
			End If
		
			If Not (Me.FUZZYDATEFORMAT.Expression Is Nothing) Then
				Dim FUZZYDATEFORMATArgValue As System.String = Me.FUZZYDATEFORMAT.Get(context)
				fd.FUZZYDATEFORMAT = FUZZYDATEFORMATArgValue
			End If
		
			If Not (Me.MONTHDAYFORMAT.Expression Is Nothing) Then
				Dim MONTHDAYFORMATArgValue As System.String = Me.MONTHDAYFORMAT.Get(context)
				fd.MONTHDAYFORMAT = MONTHDAYFORMATArgValue
			End If
		
			' Last of the twelve blocks; a new field added to the form needs a field, a property
			' and a block here, and the same three in the assign-values class below.
			If Not (Me.HOURMINUTEFORMAT.Expression Is Nothing) Then
				Dim HOURMINUTEFORMATArgValue As System.String = Me.HOURMINUTEFORMAT.Get(context)
				fd.HOURMINUTEFORMAT = HOURMINUTEFORMATArgValue
			End If
		End Sub
	
		''' <summary>
		''' Load step for the combined activity: it returns exactly what the web API client's
		''' LoadData gives for this provider and record ID. It adds no check of its own on an empty
		''' or missing ID and no handling of failures, so any exception from LoadData passes out of
		''' this method unchanged.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As System.String) As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData
			Return Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditForm.LoadData(provider, recordId)
		End Function
	
		''' <summary>
		''' The catalog name, description and record type are repeated word for word in the Load and
		''' Save classes, so a change here should be copied to both.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName() As System.String
			Get
				Return "Business Process Export Format Edit Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As System.String
			Get
				Return "Edits the format information for a business process export."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
			Get
				Return "Business Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Load-only activity: it has no input arguments, uses EditFormLoadDesigner and its own toolbox
	''' label, and fetches the record with the same LoadData call as the combined activity.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"),  _
	 ComponentModel.Designer(GetType(EditFormLoadDesigner)),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BusinessProcessExportFormatEditForm (Load)")>  _
	Public NotInheritable Class BusinessProcessExportFormatEditFormLoad
		Inherits EditFormLoad(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
	
		''' <summary>
		''' Same call and arguments as the combined activity's load step, so both hand back whatever
		''' LoadData returns for a given provider and record ID.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As System.String) As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData
			Return Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditForm.LoadData(provider, recordId)
		End Function
	
		Public Overrides ReadOnly Property CatalogSpecName() As System.String
			Get
				Return "Business Process Export Format Edit Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As System.String
			Get
				Return "Edits the format information for a business process export."
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
			Get
				Return "Business Process"
			End Get
		End Property
	End Class
	
	''' <summary>
	''' Assign-values activity: it has the combined activity's twelve arguments but no load step, no
	''' catalog metadata and no Designer attribute, so it can only change form data it is handed.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BusinessProcessExportFormatEditForm (Assign Values)")>  _
	Public NotInheritable Class BusinessProcessExportFormatEditFormAssignValues
		Inherits FormDataAssignValues(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
	
		''' <summary>
		''' Fields mirror the combined activity's one for one, including the nested VALUES types and
		''' the nullable digit count.
		''' </summary>
		Private _CURRENCYSYMBOLDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYSYMBOL As InArgument(Of System.String)
	
		Private _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYGROUPSEPARATOR As InArgument(Of System.String)
	
		Private _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYDECIMALSEPARATOR As InArgument(Of System.String)
	
		Private _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
	
		Private _CURRENCYDECIMALDIGITS As InArgument(Of Global.System.Nullable(Of System.Int32))
	
		Private _DATEFORMAT As InArgument(Of System.String)
	
		Private _FUZZYDATEFORMAT As InArgument(Of System.String)
	
		Private _MONTHDAYFORMAT As InArgument(Of System.String)
	
		Private _HOURMINUTEFORMAT As InArgument(Of System.String)
	
		Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYSYMBOLDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYSYMBOLDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYSYMBOL() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYSYMBOL
			End Get
		
			Set
				Me._CURRENCYSYMBOL = value
			End Set
		End Property
	
		Public Property CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYGROUPSEPARATOR() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYGROUPSEPARATOR
			End Get
		
			Set
				Me._CURRENCYGROUPSEPARATOR = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALSEPARATOR() As InArgument(Of System.String)
			Get
				Return Me._CURRENCYDECIMALSEPARATOR
			End Get
		
			Set
				Me._CURRENCYDECIMALSEPARATOR = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE() As InArgument(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
			Get
				Return Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE
			End Get
		
			Set
				Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = value
			End Set
		End Property
	
		Public Property CURRENCYDECIMALDIGITS() As InArgument(Of Global.System.Nullable(Of System.Int32))
			Get
				Return Me._CURRENCYDECIMALDIGITS
			End Get
		
			Set
				Me._CURRENCYDECIMALDIGITS = value
			End Set
		End Property
	
		Public Property DATEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._DATEFORMAT
			End Get
		
			Set
				Me._DATEFORMAT = value
			End Set
		End Property
	
		Public Property FUZZYDATEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._FUZZYDATEFORMAT
			End Get
		
			Set
				Me._FUZZYDATEFORMAT = value
			End Set
		End Property
	
		Public Property MONTHDAYFORMAT() As InArgument(Of System.String)
			Get
				Return Me._MONTHDAYFORMAT
			End Get
		
			Set
				Me._MONTHDAYFORMAT = value
			End Set
		End Property
	
		Public Property HOURMINUTEFORMAT() As InArgument(Of System.String)
			Get
				Return Me._HOURMINUTEFORMAT
			End Get
		
			Set
				Me._HOURMINUTEFORMAT = value
			End Set
		End Property
	
		''' <summary>
		''' Same rule as the combined activity: only arguments with an expression are written, so
		''' fields without one keep whatever fd holds when this activity runs.
		''' </summary>
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
			If Not (Me.CURRENCYSYMBOLDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYSYMBOLDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES = Me.CURRENCYSYMBOLDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYSYMBOL.Expression Is Nothing) Then
				Dim CURRENCYSYMBOLArgValue As System.String = Me.CURRENCYSYMBOL.Get(context)
				fd.CURRENCYSYMBOL = CURRENCYSYMBOLArgValue
			End If
		
			If Not (Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES = Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYGROUPSEPARATOR.Expression Is Nothing) Then
				Dim CURRENCYGROUPSEPARATORArgValue As System.String = Me.CURRENCYGROUPSEPARATOR.Get(context)
				fd.CURRENCYGROUPSEPARATOR = CURRENCYGROUPSEPARATORArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES = Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALSEPARATOR.Expression Is Nothing) Then
				Dim CURRENCYDECIMALSEPARATORArgValue As System.String = Me.CURRENCYDECIMALSEPARATOR.Get(context)
				fd.CURRENCYDECIMALSEPARATOR = CURRENCYDECIMALSEPARATORArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE.Expression Is Nothing) Then
				Dim CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEArgValue As Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES = Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE.Get(context)
				fd.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEArgValue
			End If
		
			If Not (Me.CURRENCYDECIMALDIGITS.Expression Is Nothing) Then
				Dim CURRENCYDECIMALDIGITSArgValue As Global.System.Nullable(Of System.Int32) = Me.CURRENCYDECIMALDIGITS.Get(context)
				fd.CURRENCYDECIMALDIGITS = CURRENCYDECIMALDIGITSArgValue
			End If
		
			' Format strings here follow the same pattern, so an expression yielding an empty
			' string writes it, while an unbound format leaves fd's value as it was.
			If Not (Me.DATEFORMAT.Expression Is Nothing) Then
				Dim DATEFORMATArgValue As System.String = Me.DATEFORMAT.Get(context)
				fd.DATEFORMAT = DATEFORMATArgValue
			End If
		
			If Not (Me.FUZZYDATEFORMAT.Expression Is Nothing) Then
				Dim FUZZYDATEFORMATArgValue As System.String = Me.FUZZYDATEFORMAT.Get(context)
				fd.FUZZYDATEFORMAT = FUZZYDATEFORMATArgValue
			End If
		
			If Not (Me.MONTHDAYFORMAT.Expression Is Nothing) Then
				Dim MONTHDAYFORMATArgValue As System.String = Me.MONTHDAYFORMAT.Get(context)
				fd.MONTHDAYFORMAT = MONTHDAYFORMATArgValue
			End If
		
			If Not (Me.HOURMINUTEFORMAT.Expression Is Nothing) Then
				Dim HOURMINUTEFORMATArgValue As System.String = Me.HOURMINUTEFORMAT.Get(context)
				fd.HOURMINUTEFORMAT = HOURMINUTEFORMATArgValue
			End If
		End Sub
	End Class
	
	''' <summary>
	''' Save activity: it declares only a designer, a toolbox entry and catalog metadata, adding no
	''' arguments or logic beyond EditFormSave for this form-data type.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
	 ComponentModel.Designer(GetType(EditFormSaveDesigner)),  _
	 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BusinessProcessExportFormatEditForm (Save)")>  _
	Public NotInheritable Class BusinessProcessExportFormatEditFormSave
		Inherits EditFormSave(Of Platform.Catalog.WebApiClient.EditForms.BusinessProcess.BusinessProcessExportFormatEditFormData)
	
		Public Overrides ReadOnly Property CatalogSpecName() As System.String
			Get
				Return "Business Process Export Format Edit Form"
			End Get
		End Property
	
		Public Overrides ReadOnly Property CatalogSpecDescription() As System.String
			Get
				Return "Edits the format information for a business process export."
			End Get
		End Property
	
		''' <summary>
		''' Record type "Business Process" matches the combined and load activities, tying all three
		''' catalog entries to the same kind of record.
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType() As System.String
			Get
				Return "Business Process"
			End Get
		End Property
	End Class
End Namespace
