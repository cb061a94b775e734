' Replacement for the KNX datapoint library's DPT_conversion: decodes the datapoint types that
' MiniController reads from the bus, DPT 1.001 (switch) and DPT 9.001 (temperature).
Namespace DPT_info.DPT_info
    Public Class DPT_conversion
        Private Shared ReadOnly decimalComma As New Globalization.NumberFormatInfo With {.NumberDecimalSeparator = ","}

        ''' <summary>
        ''' data is the telegram's bytes. 9.001 is a KNX two-byte float, 0.01 * M * 2^E, given with two
        ''' decimals and a decimal comma, and with " °C" behind it when unit is True.
        ''' </summary>
        Public Function fromDPT(ByVal dpt As String, ByVal data As Object, Optional ByVal unit As Boolean = True) As String
            Dim bytes() As Byte = CType(data, Byte())
            Select Case dpt
                Case "1.001"
                    Return (bytes(0) And 1).ToString()
                Case "9.001"
                    Dim raw As Integer = bytes(0) * 256 + bytes(1)
                    Dim mantissa As Integer = raw And &H7FF
                    If (raw And &H8000) <> 0 Then mantissa -= &H800
                    Dim value As Double = 0.01 * mantissa * 2 ^ ((raw >> 11) And &HF)
                    Return value.ToString("0.00", decimalComma) & If(unit, " " & ChrW(176) & "C", "")
            End Select
            Throw New NotSupportedException("DPT " & dpt)
        End Function
    End Class
End Namespace
