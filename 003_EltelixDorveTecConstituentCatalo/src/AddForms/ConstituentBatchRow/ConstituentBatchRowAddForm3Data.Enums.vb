' Integer-backed enumerations nested in the partial batch-row add-form data class give names to
' coded field values. Each enum starts at 0, and the two gender enums use identical numbering, so
' a value of one maps directly onto the other.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI


Namespace AddForms.ConstituentBatchRow
  Partial Public NotInheritable Class ConstituentBatchRowAddForm3Data
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES As Integer
      Unknown = 0
      Currently_Attending = 1
      Incomplete = 2
      Graduated = 3
    End Enum

    Public Enum GENDERCODEVALUES As Integer
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

    Public Enum ISORGANIZATIONVALUES As Integer
      Individual = 0
      Organization = 1
      Household = 2
      Constituent_Group = 3
    End Enum

    Public Enum SPOUSE_GENDERCODEVALUES As Integer
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

  End Class
End Namespace
