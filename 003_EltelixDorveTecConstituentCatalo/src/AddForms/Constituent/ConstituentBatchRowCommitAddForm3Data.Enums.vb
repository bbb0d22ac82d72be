' Adds four enumerations to the partial ConstituentBatchRowCommitAddForm3Data class, covering
' education status, gender, spouse gender and constituent type. Each one numbers its members from
' 0 with no gaps.
Namespace AddForms.Constituent

  Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
    Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData
    Public Enum EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
      Unknown = 0
      Currently_Attending = 1
      Incomplete = 2
      Graduated = 3
    End Enum

    Public Enum GENDERCODEVALUES
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

    Public Enum SPOUSE_GENDERCODEVALUES
      Unknown = 0
      Male = 1
      Female = 2
    End Enum

    Public Enum ISORGANIZATIONVALUES
      Individual = 0
      Organization = 1
      Household = 2
      Constituent_Group = 3
    End Enum

  End Class

End Namespace
