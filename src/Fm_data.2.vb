' Both functions turn the digits of strw into a number from 0 to 26 by sorting each digit into one
' of three groups built from earlier rows of the grid Dgw_d. Each one finds the first row whose
' first column equals strq and reads a slice of column 1 from one or two rows above it, with the
' slice's start chosen by klot. From that slice it divides the digits 0–9 into three groups and
' maps each digit of strw to its group index 0, 1 or 2. The three-character result is looked up in
' kod_k, which reads it as a base-3 number. F_TxtCLG builds its groups from the row directly above
' and that row's numeric neighbours, while F_TxtFGZ uses the two rows above.
Partial Public Class Fm_data
    Inherits System.Windows.Forms.Form

    Public Function F_TxtCLG(strq As String, strw As String)
        ' Entry i holds i written as three base-3 digits, so finding a code string here gives its
        ' base-3 value; for example "012" sits at index 5.
        Dim kod_k(26) As String
        kod_k(0) = "000"
        kod_k(1) = "001"
        kod_k(2) = "002"
        kod_k(3) = "010"
        kod_k(4) = "011"
        kod_k(5) = "012"
        kod_k(6) = "020"
        kod_k(7) = "021"
        kod_k(8) = "022"

        kod_k(9) = "100"
        kod_k(10) = "101"
        kod_k(11) = "102"
        kod_k(12) = "110"
        kod_k(13) = "111"
        kod_k(14) = "112"
        kod_k(15) = "120"
        kod_k(16) = "121"
        kod_k(17) = "122"

        kod_k(18) = "200"
        kod_k(19) = "201"
        kod_k(20) = "202"
        kod_k(21) = "210"
        kod_k(22) = "211"
        kod_k(23) = "212"
        kod_k(24) = "220"
        kod_k(25) = "221"
        kod_k(26) = "222"
        Dim i, m, n, j As Integer
        Dim index As Integer = 0
        Dim peredacha As Integer = 0
        ' klot 0 and the odd values up to 11 read the slice from position 1, and the even values
        ' from 2 to 10 read it from position 3; both read three characters.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            m = 1
            n = 3
        ElseIf klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            m = 3 'начальная позиция обнаружения номера
            n = 3 ' количество символов
        End If
        ' Only the first row whose column 0 equals strq is used, and later rows with the same
        ' value are ignored.
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then            ' сравниваем с первым столбцом таблицы Dgw_d
                index = i                                      ' сохраняем индекс строки
                Exit For
            End If
        Next i
        Dim rez(2) As String
        For i = 0 To 2 Step 1
            rez(i) = ""
        Next i
        ' index stays 0 both when no row matches and when the match is the first row. In both
        ' cases 0 is returned, as for "000".
        If index > 0 Then
            Dim chis(9) As Integer
            Dim str_z As String = "000"
            'строка значения цвета
            If Dgw_d.Rows(index - 1).Cells(1).Value.ToString <> Nothing Then str_z = Mid(Dgw_d.Rows(index - 1).Cells(1).Value, m, n)
            For i = 1 To str_z.Length Step 1
                ' Each digit found in the slice is marked 1, and a repeated digit changes nothing.
                chis(Val(Mid(str_z, i, 1))) = 1
            Next i
            ' The forward and backward passes mark with 2 each unmarked digit that lies one above
            ' or below a digit marked 1. Because they only change 0 into 2, digits two steps away
            ' stay unmarked.
            For i = 0 To 9 Step 1
                If chis(i) = 1 Then
                    If i < 9 Then If chis(i + 1) = 0 Then chis(i + 1) = 2
                End If
            Next i
            For i = 9 To 0 Step -1
                If chis(i) = 1 Then
                    If i > 0 Then If chis(i - 1) = 0 Then chis(i - 1) = 2
                End If
            Next i
            ' rez(0) gets the marked digits, rez(1) their neighbours and rez(2) the rest, so the
            ' three strings split 0–9 between them. For example, the slice "357" gives "357",
            ' "2468" and "019".
            For i = 0 To 9 Step 1
                If chis(i) = 1 Then
                    rez(0) = rez(0) + i.ToString
                ElseIf chis(i) = 2 Then
                    rez(1) = rez(1) + i.ToString
                Else
                    rez(2) = rez(2) + i.ToString
                End If
            Next i
            str_z = ""
            ' The groups do not overlap, so each digit character of strw adds exactly one code
            ' character and any other character adds none; with the groups above, strw "381"
            ' becomes "012".
            For j = 1 To strw.Length Step 1
                Dim znak As String = Mid(strw, j, 1)    'цифра із штрих-коду
                For k = 1 To rez(0).Length Step 1 'Цветные цифры
                    If znak = Mid(rez(0), k, 1) Then str_z = str_z + "0"
                Next k
                For k = 1 To rez(1).Length Step 1 'Полузащлифовочные цифры/
                    If znak = Mid(rez(1), k, 1) Then str_z = str_z + "1"
                Next k
                For k = 1 To rez(2).Length Step 1
                    If znak = Mid(rez(2), k, 1) Then str_z = str_z + "2" 'Белые/не шлифовочные цифры/
                Next k
            Next j
            ' Only a code of exactly three characters can match, and otherwise peredacha stays 0;
            ' "012" matches at index 5, which is returned.
            For i = 0 To kod_k.Length - 1 Step 1
                If str_z = kod_k(i) Then
                    peredacha = i
                    Exit For
                End If
            Next i
        Else
            Return peredacha
        End If
        Return peredacha
    End Function
    Public Function F_TxtFGZ(strq As String, strw As String)
        Dim kod_k(26) As String
        kod_k(0) = "000"
        kod_k(1) = "001"
        kod_k(2) = "002"
        kod_k(3) = "010"
        kod_k(4) = "011"
        kod_k(5) = "012"
        kod_k(6) = "020"
        kod_k(7) = "021"
        kod_k(8) = "022"

        kod_k(9) = "100"
        kod_k(10) = "101"
        kod_k(11) = "102"
        kod_k(12) = "110"
        kod_k(13) = "111"
        kod_k(14) = "112"
        kod_k(15) = "120"
        kod_k(16) = "121"
        kod_k(17) = "122"

        kod_k(18) = "200"
        kod_k(19) = "201"
        kod_k(20) = "202"
        kod_k(21) = "210"
        kod_k(22) = "211"
        kod_k(23) = "212"
        kod_k(24) = "220"
        kod_k(25) = "221"
        kod_k(26) = "222"
        Dim i, m, n, j As Integer
        Dim index As Integer = 0
        Dim peredacha As Integer = 0
        ' The slice is chosen the same way as in F_TxtCLG.
        If klot = 0 Or klot = 1 Or klot = 3 Or klot = 5 Or klot = 7 Or klot = 9 Or klot = 11 Then
            m = 1
            n = 3
        ElseIf klot = 2 Or klot = 4 Or klot = 6 Or klot = 8 Or klot = 10 Then
            m = 3 'начальная позиция обнаружения номера
            n = 3 ' количество символов
        End If
        For i = 0 To Dgw_d.RowCount - 1
            If Dgw_d.Rows(i).Cells(0).Value = strq Then            ' сравниваем с первым столбцом таблицы Dgw_d
                index = i                                      ' сохраняем индекс строки
                Exit For
            End If
        Next i
        Dim rez(2) As String
        For i = 0 To 2 Step 1
            rez(i) = ""
        Next i
        ' Two earlier rows are needed, so a match in the first or second row returns 0.
        If index > 1 Then
            Dim chis(9) As Integer
            Dim str_zg As String = "000"
            Dim str_z As String = "000"
            'строка значения цвета
            If index - 2 >= 0 And Dgw_d.Rows(index - 2).Cells(1).Value.ToString <> Nothing Then str_zg = Mid(Dgw_d.Rows(index - 2).Cells(1).Value, m, n)
            If index - 1 >= 0 And Dgw_d.Rows(index - 1).Cells(1).Value.ToString <> Nothing Then str_z = Mid(Dgw_d.Rows(index - 1).Cells(1).Value, m, n)
            ' Digits of str_zg are marked 2 first and digits of str_z are then marked 1, so a
            ' digit found in both rows ends up as 1.
            If str_zg <> Nothing Then
                For i = 1 To str_zg.Length Step 1
                    chis(Val(Mid(str_zg, i, 1))) = 2
                Next i
            End If
            If str_z <> Nothing Then
                For i = 1 To str_z.Length Step 1
                    chis(Val(Mid(str_z, i, 1))) = 1
                Next i
            End If
            ' For example, "124" two rows above and "457" directly above give rez(0) "457", rez(1)
            ' "12" and rez(2) "03689"; strw "516" then encodes to "012" and the function returns
            ' 5.
            For i = 0 To 9 Step 1
                If chis(i) = 1 Then
                    rez(0) = rez(0) + i.ToString
                ElseIf chis(i) = 2 Then
                    rez(1) = rez(1) + i.ToString
                ElseIf chis(i) = 0 Then
                    rez(2) = rez(2) + i.ToString
                End If
            Next i
            str_z = ""
            For j = 1 To strw.Length Step 1
                Dim znak As String = Mid(strw, j, 1)    'цифра із штрих-коду
                For k = 1 To rez(0).Length Step 1 'Цветные цифры
                    If znak = Mid(rez(0), k, 1) Then str_z = str_z + "0"
                Next k
                For k = 1 To rez(1).Length Step 1 'Полузащлифовочные цифры/
                    If znak = Mid(rez(1), k, 1) Then str_z = str_z + "1"
                Next k
                For k = 1 To rez(2).Length Step 1
                    If znak = Mid(rez(2), k, 1) Then str_z = str_z + "2" 'Белые/не шлифовочные цифры/
                Next k
            Next j
            ' As in F_TxtCLG, a code that is not exactly three characters long leaves the result
            ' 0.
            For i = 0 To kod_k.Length - 1 Step 1
                If str_z = kod_k(i) Then
                    peredacha = i
                    Exit For
                End If
            Next i
        Else
            Return peredacha
        End If
        Return peredacha
    End Function
End Class
