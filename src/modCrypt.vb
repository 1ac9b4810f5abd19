Module modCrypt

    ' Encodes the saved password: each printable character from "!" to "~" is turned half way round
    ' that range of 94, so a second call gives the typed password back. Other characters stay.
    Public Function Crypt(ByVal Text As String) As String
        Dim Result As New System.Text.StringBuilder
        For Each Letter As Char In Text
            If Letter >= "!"c And Letter <= "~"c Then
                Result.Append(ChrW(33 + (AscW(Letter) - 33 + 47) Mod 94))
            Else
                Result.Append(Letter)
            End If
        Next
        Return Result.ToString
    End Function
End Module
