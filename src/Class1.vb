Public Class Class1

    ' Command texts that follow the address byte: the command code and four data bytes. Form2
    ' fills "??" with one byte and "??????" with three. RecvCom finds the decoder of a reply by
    ' the code, so each code appears once.
    Public Function Cmnd() As String()
        Return New String() {"10 00 00 00 00", "11 ?? 00 00 00", "12 ?? 00 00 00", "13 00 00 00 00", _
                             "14 ?? ??????", "15 ?? 00 00 00", "16 00 00 00 00", "17 00 00 00 00", _
                             "18 ?? 00 00 00", "19 ?? 00 00 00", "1A ?? 00 00 00", "1B 00 00 00 00", _
                             "1C 00 00 00 00", "1D 00 00 00 00", "1E ?? 00 00 00", "1F 00 00 00 00", _
                             "20 ?? 00 00 00"}
    End Function

    ' Button titles in the order of Cmnd.
    Public Function CBTitle() As String()
        Return New String() {"Get Status", "Transmit", "Set Address", "Mute", "Set Att", "Get Att", _
                             "Fan Reset", "Get Fan Status", "Get PS Status", "Get Temp Status", _
                             "Get Power Monitor", "Get Tx Alarm", "Get Address", "Get Band", "Set Band", _
                             "Get Reference", "Set Reference"}
    End Function

    ' Attenuation as three hex tokens: tens, units and tenths. For 15.5, "01", "05", "05".
    Public Function Dec10(ByVal value As Single) As String()
        Dim t As Integer = CInt(value * 10)
        Return New String() {Format(t \ 100, "00"), Format((t \ 10) Mod 10, "00"), Format(t Mod 10, "00")}
    End Function
End Class
