Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCode()> _
    Friend Class Errors

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Eltelix.DorveTec.Errors", GetType(Errors).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property CsvDataReader_DuplicateColumnHeader() As String
            Get
                Return ResourceManager.GetString("CsvDataReader_DuplicateColumnHeader", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Currency_InvalidMoney() As String
            Get
                Return ResourceManager.GetString("Currency_InvalidMoney", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CurrencyMath_InvalidNumberOfDigits() As String
            Get
                Return ResourceManager.GetString("CurrencyMath_InvalidNumberOfDigits", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CurrencyMath_InvalidRoundingType() As String
            Get
                Return ResourceManager.GetString("CurrencyMath_InvalidRoundingType", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CurrencyMath_SumLengthMismatch() As String
            Get
                Return ResourceManager.GetString("CurrencyMath_SumLengthMismatch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FuzzyDate_InvalidDay() As String
            Get
                Return ResourceManager.GetString("FuzzyDate_InvalidDay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FuzzyDate_InvalidFuzzyDate() As String
            Get
                Return ResourceManager.GetString("FuzzyDate_InvalidFuzzyDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FuzzyDate_RegionSpecificFormatNotAllowed() As String
            Get
                Return ResourceManager.GetString("FuzzyDate_RegionSpecificFormatNotAllowed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HourMinute_InvalidHour() As String
            Get
                Return ResourceManager.GetString("HourMinute_InvalidHour", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HourMinute_InvalidHourMinute() As String
            Get
                Return ResourceManager.GetString("HourMinute_InvalidHourMinute", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HourMinute_InvalidMinute() As String
            Get
                Return ResourceManager.GetString("HourMinute_InvalidMinute", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MonthDay_InvalidMonthDay() As String
            Get
                Return ResourceManager.GetString("MonthDay_InvalidMonthDay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Time_InvalidSecond() As String
            Get
                Return ResourceManager.GetString("Time_InvalidSecond", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Time_InvalidTime() As String
            Get
                Return ResourceManager.GetString("Time_InvalidTime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WebAddress_CannotBeValidated() As String
            Get
                Return ResourceManager.GetString("WebAddress_CannotBeValidated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YearValue_InvalidYearValue() As String
            Get
                Return ResourceManager.GetString("YearValue_InvalidYearValue", resourceCulture)
            End Get
        End Property

    End Class

End Namespace
