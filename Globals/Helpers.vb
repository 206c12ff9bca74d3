Namespace Global.Helpers

    Public Module Conversion

        ''' <summary>
        ''' The typed text as a number, with "," or "." as the decimal sign. Text that is no number
        ''' throws, which the callers' Catch turns into their message.
        ''' </summary>
        Public Function convertDecimal(text As String) As Double
            Return Double.Parse(text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
        End Function

    End Module

End Namespace
