Imports System

Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.FinancialInstitution
	''' <summary>
	''' The FinancialInstitutionEditForm2 form model class provides a common way to load and bind data.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class FinancialInstitutionEditForm2
        
		''' <summary>
		''' The DataFormInstanceID value defined for this form model.
		''' </summary>
		Private Shared ReadOnly _specId As System.Guid


        
		''' <summary>
		''' Get the data form instance ID for this form model class.
		''' </summary>
		Public Shared ReadOnly Property SpecId() As System.Guid
			Get
				' Read by FinancialInstitutionEditForm2Data.DataFormInstanceID. No constructor is
				' declared, so unlike the other form classes this one can be instantiated.
				Return _specId
			End Get
		End Property
        
	End Class
    
End Namespace
