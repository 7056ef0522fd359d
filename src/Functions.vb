Public Module Functions
    Public Function DecToHex(DecNum As Double) As String
        ' BeginComponent
        ' Amacl: Faol adadli sonni o'n oltilikka o'giruvchi

        ' Kiritiluvchi parametrlar
        ' - DecNum :  o'giriluvchi o'nlik son

        ' Chiquvchi parametrlar
        ' - DecToHex: o'nlik sanoq sistemasidagi songa mos shu sonning o'n oltilik ko'rinishi
        ' EndComponent
        Dim num As Integer
        Dim HexStr As String
        HexStr = ""
        Do While DecNum <> 0
            num = DecNum Mod 16

            If num <= 9 Then
                HexStr = Chr(Asc(CStr(num))) & HexStr
            Else
                HexStr = Chr(65 + num - 10) & HexStr
            End If
            ' Integer division drops the digit just written, and the loop ends at zero.
            DecNum = DecNum \ 16
        Loop
        If HexStr = "" Then HexStr = "0"
        ' Pads to at least two digits, so zero becomes "00" and 10 becomes "0A".
        If HexStr.Length = 1 Then HexStr = "0" & HexStr
        DecToHex = HexStr
    End Function
    '=============================================================
    Function HexToDec(ByVal HexStr As String) As Double
        ' BeginComponent
        ' Amacl: O'n oltilik sanoq sistemasidagi sonni o'nlikka o'giruvchi

        ' Kiritiluvchi parametrlar
        ' Hex     :  o'giriluvchi o'n oltilik son

        ' Chiquvchi parametrlar
        ' HexToDec: o'nlik sanoq sistemasidagi songa mos shu sonning o'nlik ko'rinishi
        ' EndComponent
        Dim DecNum As Long = 0

        ' The "&H" prefix makes CLng read the text as hexadecimal, so "1F" gives 31.
        DecNum = CLng("&H" & HexStr)
        HexToDec = DecNum
    End Function

    Function cut_string(str As String)
        Dim first_symb As Integer
        Dim last_symb As Integer
        Dim delt_str As String

        first_symb = InStr(str, ">", CompareMethod.Binary) + 1
        last_symb = InStr(str, "</", CompareMethod.Binary)
        ' No "</" after the ">": there is no text between them.
        If last_symb < first_symb Then last_symb = first_symb

        ' Positions are 1-based. For "<a>hi</a>", ">" is at 3 so the text starts at 4, and "</" is
        ' at 6, giving length 2 and "hi".
        delt_str = Mid(str, first_symb, last_symb - first_symb)

        Return delt_str
    End Function
End Module
