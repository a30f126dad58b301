' Reads bets from a user-chosen text file, writes bets back out through a save dialog, and
' rebuilds the tables and grids that show them. Both loaders read the file's lines and join them.
' They reject any character other than a digit, space or line break. They then cut the text into
' digit runs of one fixed length, and each run becomes a bet. S_files_import puts the bets
' straight into a grid the caller passes in. S_files_open instead refills the shared tables D5x,
' D2xzi or D3xzi, whose schema the S_Cln_ helpers recreate, and then calls S_5x_result,
' S_2x_result or S_3x_result to fill the visible grids and count labels. The save routines use
' SaveF1 and write a raw string, the first fifteen table rows with dashes removed, or a grid's
' second column.
Imports System.Data.OleDb
Imports System.Data

Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first two characters count, and each goes through Val, so a non-digit becomes 0.
    ''' For example "73" and "37" both give "37", "5" gives "05" and an empty string gives "00".
    ''' With no As clause, the caller gets the string back typed as Object.
    ''' </summary>
    Public Function F_sortAB(ByVal str As String)
        Dim cc As String = ""
        Dim nm1 As Integer
        Dim nm2 As Integer
        nm1 = Val(Mid(str, 1, 1))
        nm2 = Val(Mid(str, 2, 1))

        cc = Math.Min(nm1, nm2).ToString + Math.Max(nm1, nm2).ToString


        Return cc
    End Function


    ''' <summary>
    ''' Sorts Dtb ascending on its bets (zix), then rebuilds Dtb in that order. Every row gets
    ''' rong = 0.
    ''' </summary>
    Public Sub S_Dtb_sort(ByVal Dtb As DataTable, ByVal Dgw As DataGridView)
        ' The guard tests the grid rather than the table, so an empty grid stops the sort even
        ' when Dtb still holds rows.
        If Dgw.RowCount = 0 Then
            S_MsgA("没有任何投注需要排序!")
            Exit Sub
        End If


        ' The sorted copy must be taken before the Reset below, which drops every row.
        Dim Dsrt As DataTable = New DataView(Dtb, "", "zix Asc", DataViewRowState.CurrentRows).ToTable()

        ' Reset removes the columns as well as the rows. Both columns must be recreated with the
        ' same names and types before Rows.Add can take a two-value array.
        Dtb.Reset()
        Dtb.Columns.Add("zix", Type.GetType("System.String"))
        Dtb.Columns.Add("rong", Type.GetType("System.Int32"))

        Dim r As Integer

        For r = 0 To Dsrt.Rows.Count - 1
            ' Only zix is carried across. Because the sort is textual, "09" sorts before "10",
            ' which matches numeric order only for bets of equal length.
            Dtb.Rows.Add(Dsrt.Rows(r).Item(0), 0)
        Next

    End Sub


    ''' <summary>
    ''' Fills dgw directly, with a 1-based row number in the first cell and the bet in the second,
    ''' and writes the bet count into lb. s picks the bet length: 5, 2 or 3. Any other s clears the
    ''' grid after validation and leaves lb at "0". Openf1's filter and title are not set here, so
    ''' the dialog keeps whatever an earlier caller configured.
    ''' </summary>
    Public Sub S_files_import(ByVal s As Integer, ByVal dgw As DataGridView, ByVal lb As Label)

        Dim fname As String = Nothing
        Dim readfile As System.IO.StreamReader

        If Openf1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Openf1.FileName <> "" Then
                fname = Openf1.FileName
            End If
        Else
            Exit Sub
        End If

        '读取文件

        readfile = My.Computer.FileSystem.OpenTextFileReader(fname)
        Dim str1 As String = ""
        Dim stmp As New Collection
        ' The last ReadLine returns Nothing, and that Nothing is still added, because Trim turns
        ' it into an empty string. The collection therefore always ends with one empty entry after
        ' the file's real lines.
        Do
            str1 = readfile.ReadLine()
            stmp.Add(Trim(str1))
        Loop Until str1 Is Nothing
        readfile.Close()

        '检查文件格式

        If stmp.Count = 0 Then
            MsgBox("错误:" & vbCrLf & vbCrLf & "   要打开的文件内容为空!" & vbCrLf & vbCrLf & "   请查阅‘帮助’中有关文件格式的说明!", MsgBoxStyle.Critical, "没有投注...")
            Exit Sub
        End If

        lb.Text = "0"
        dgw.RowCount = 0

        Dim ii As Integer
        Dim str As String = ""

        ' The Collection is indexed from 1. Lines are joined with CRLF, so the trailing empty
        ' entry leaves the text ending in a line break, which Trim (spaces only) keeps. That break
        ' is what ends the last digit run, so a final bet is not lost.
        For ii = 1 To stmp.Count
            If ii <> stmp.Count Then
                str = str & stmp(ii) & vbCrLf
            Else
                str = str & stmp(ii)
            End If

        Next

        str = Trim(str)
        '字符串合理性检测
        For ii = 1 To str.Length
            ' Every character must be a digit, a space, CR or LF, and "." is rejected explicitly.
            ' The reported position counts inserted line breaks, so "12\r\n3a" reports character
            ' 6. A tab or comma anywhere rejects the whole file before any row is added.
            If (Not IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> " " And Mid(str, ii, 1) <> vbLf And Mid(str, ii, 1) <> vbCr And Mid(str, ii, 1) <> vbCrLf) Or Mid(str, ii, 1) = "." Then
                MsgBox("错误:" & vbCrLf & vbCrLf & "   文件第【" & ii & "】个字符为非数字或者是小数点!" & vbCrLf & "   请查阅‘帮助’中有关文件格式的说明!", MsgBoxStyle.Critical, "文件异常...")
                Exit Sub
            End If
        Next
        ' Repaints the form before the parsing loops run.
        Me.Update()

        If s = 5 Then
            '五码组选
            Dim jj As Integer = 0
            bar1.Visible = True
            ' The bar's maximum is the line count while its value counts bets. Math.Min keeps
            ' Value within range when one line holds several bets, and PerformStep stops at
            ' Maximum.
            bar1.Maximum = stmp.Count
            bar1.Value = 0
            Dim stmp5 As String = ""
            For ii = 1 To str.Length
                ' A digit run becomes a bet only when a non-digit follows it and it has exactly
                ' the wanted length; a run of any other length is dropped.
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    stmp5 = stmp5 & Mid(str, ii, 1)
                Else
                    ' For the text "12345 6789 123456\r\n" only "12345" becomes a bet. "6789" has
                    ' four digits and "123456" has six, so both are discarded when the next
                    ' non-digit arrives.
                    If stmp5.Length = 5 Then
                        jj = jj + 1
                        dgw.Rows.Add(dgw.RowCount + 1, stmp5)
                        stmp5 = ""
                        bar1.Value = Math.Min(jj, bar1.Maximum)
                        bar1.PerformStep()
                    End If
                    stmp5 = ""
                End If
            Next
            ' With no bet found, the bar is hidden and the zero count is shown before leaving, so
            ' the grid stays empty.
            If dgw.RowCount = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为五码投注文件？")
                lb.Text = dgw.RowCount
                lb.Focus()
                bar1.Value = 0
                bar1.Visible = False
                Exit Sub
            Else
                bar1.Value = 0
                bar1.Visible = False
            End If

        ElseIf s = 2 Then
            ' The two-digit pass follows the same run-splitting scheme without a progress bar. For
            ' example "12 345 67" yields "12" and "67".
            Dim stmp2x As String = ""
            For ii = 1 To str.Length
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    stmp2x = stmp2x & Mid(str, ii, 1)
                Else
                    If stmp2x.Length = 2 Then
                        dgw.Rows.Add(dgw.RowCount + 1, stmp2x)
                        stmp2x = ""
                    End If
                    stmp2x = ""
                End If
            Next

            If dgw.RowCount = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为二码投注文件？")
                lb.Text = dgw.RowCount
                lb.Focus()
                Exit Sub
            End If
        ElseIf s = 3 Then
            Dim stmp3x As String = ""
            For ii = 1 To str.Length
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    stmp3x = stmp3x & Mid(str, ii, 1)
                Else
                    If stmp3x.Length = 3 Then
                        dgw.Rows.Add(dgw.RowCount + 1, stmp3x)
                        stmp3x = ""
                    End If
                    stmp3x = ""
                End If

            Next
            If dgw.RowCount = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为三码投注文件？")
                lb.Text = dgw.RowCount
                lb.Focus()
                Exit Sub
            End If
        End If

        ' Reached only when bets were found, or when s matched no branch, and lb then shows 0.
        lb.Text = dgw.RowCount
        lb.Focus()

    End Sub

    ''' <summary>
    ''' s = 0 loads five-digit bets into D5x, 2 loads two-digit bets into D2xzi, 3 loads three-digit
    ''' bets into D3xzi, and 9 copies lines into Fm_set's combo array. Unlike S_files_import,
    ''' five-digit bets use 0 here, not 5. The default 10, or any other value, runs the checks and
    ''' then loads nothing.
    ''' </summary>
    Public Sub S_files_open(Optional ByVal s As Integer = 10)

        '根据类型参数不同，将文件载入不同位置、不同方式
        '如果是三码，则判断相对应项是否为三码格式
        '其他的、包括其他参数打开的都是数字彩界面


        Dim fname As String = Nothing
        Dim readfile As System.IO.StreamReader

        ' Unlike S_files_import, this configures the dialog each time and clears FileName, so no
        ' earlier path is offered.
        With Openf1
            .Filter = "文本文件 (*.txt)|*.txt"
            .DefaultExt = "txt"
            .Title = "打开数字彩投注..."
            .FileName = ""
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                If .FileName <> "" Then
                    fname = Openf1.FileName
                End If
            Else
                Exit Sub
            End If
        End With

        '读取文件

        readfile = My.Computer.FileSystem.OpenTextFileReader(fname)
        Dim str1 As String = ""
        Dim stmp As New Collection
        Do
            str1 = readfile.ReadLine()
            stmp.Add(Trim(str1))
        Loop Until str1 Is Nothing
        readfile.Close()

        '检查文件格式

        If stmp.Count = 0 Then
            MsgBox("错误:" & vbCrLf & vbCrLf & "   要打开的文件内容为空!" & vbCrLf & vbCrLf & "   请查阅‘帮助’中有关文件格式的说明!", MsgBoxStyle.Critical, "没有投注...")
            Exit Sub
        End If

        Dim ii As Integer, jj As Integer
        Dim str As String
        Dim str2 As String
        ' Line jj goes to combo jj - 1, so combo 0 gets the first line. This runs before character
        ' validation, so any text is accepted. With three lines and five combos, combo 3 receives
        ' the trailing empty entry and combo 4 keeps its old text.
        If s = 9 Then
            For ii = 0 To Fm_set.F_set_cmb.length - 1
                For jj = 1 To stmp.Count
                    If jj - ii = 1 Then Fm_set.F_set_cmb(ii).text = Trim(stmp(jj))
                Next
            Next
            Exit Sub
        End If

        str = ""
        For ii = 1 To stmp.Count
            If ii <> stmp.Count Then
                str = str & stmp(ii) & vbCrLf
            Else
                str = str & stmp(ii)
            End If

        Next

        ' The joined text still ends in the line break that closes the last run; the splitting
        ' loops below rely on it.
        str = Trim(str)

        '字符串合理性检测
        For ii = 1 To str.Length
            If (Not IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> " " _
                   And Mid(str, ii, 1) <> vbLf And Mid(str, ii, 1) <> vbCr _
               And Mid(str, ii, 1) <> vbCrLf) _
               Or Mid(str, ii, 1) = "." Then
                MsgBox("错误:" & vbCrLf & vbCrLf & "   文件第【" & ii & "】个字符为非数字或者是小数点!" _
                      & vbCrLf & "   请查阅‘帮助’中有关文件格式的说明!", _
                       MsgBoxStyle.Critical, "文件异常...")
                Exit Sub
            End If
        Next
        str2 = ""

        ' S_Cln_D5x rebuilds D5x with zix and rong before rows are added. Each bet is stored with
        ' rong 0, and the grid is filled afterwards by S_5x_result rather than here.
        If s = 0 Then
            S_Cln_D5x()
            Dgw_5x.RowCount = 0
            Dim jj5x As Integer = 0
            bar1.Visible = True
            bar1.Maximum = stmp.Count + 1
            bar1.Value = 0
            For ii = 1 To str.Length
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    str2 = str2 & Mid(str, ii, 1)
                Else
                    If str2.Length = 5 Then
                        jj5x = jj5x + 1
                        D5x.Rows.Add(str2, 0)
                        str2 = ""
                        bar1.Value = Math.Min(jj5x, bar1.Maximum)
                        bar1.PerformStep()
                    End If
                    str2 = ""
                End If
            Next

            If D5x.Rows.Count = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为五码投注文件？")
                Lb_num_5x.Text = D5x.Rows.Count
                bar1.Value = 0
                bar1.Visible = False
                Exit Sub
            Else
                bar1.Value = 0
                bar1.Visible = False
            End If
            Lb_num_5x.Text = D5x.Rows.Count
            S_5x_result()

        ElseIf s = 2 Then
            S_Cln_D2xzi()
            Dgw_2xzi.RowCount = 0
            For ii = 1 To str.Length
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    str2 = str2 & Mid(str, ii, 1)
                Else
                    If str2.Length = 2 Then
                        D2xzi.Rows.Add(str2, 0)
                        str2 = ""
                    End If
                    str2 = ""
                End If
            Next

            If D2xzi.Rows.Count = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为二码投注文件？")
                Lb_num_2xzi.Text = D2xzi.Rows.Count
                Exit Sub
            Else
                Lb_num_2xzi.Text = D2xzi.Rows.Count
                S_2x_result()
            End If
        ElseIf s = 3 Then
            ' D3xzi is rebuilt with the same zix and rong schema, and S_3x_result derives D3xzu
            ' from it.
            S_Cln_D3xzi()
            Dgw_3xzi.RowCount = 0
            For ii = 1 To str.Length
                If IsNumeric(Mid(str, ii, 1)) And Mid(str, ii, 1) <> "." Then
                    str2 = str2 & Mid(str, ii, 1)
                Else
                    If str2.Length = 3 Then
                        D3xzi.Rows.Add(str2, 0)
                        str2 = ""
                    End If
                    str2 = ""
                End If

            Next

            If D3xzi.Rows.Count = 0 Then
                S_MsgA("请检查文件格式是否有误？" & vbCrLf & "是否为三码投注文件？")
                Lb_num_3xzi.Text = D3xzi.Rows.Count
                Exit Sub
            Else
                Lb_num_3xzi.Text = D3xzi.Rows.Count
                S_3x_result()
            End If
        End If


    End Sub

    ''' <summary>
    ''' An empty string compares equal to Nothing in VB, so both stop here. kind pre-fills the file
    ''' name. The StreamWriter replaces any existing file, and WriteLine adds one line break after
    ''' str.
    ''' </summary>
    Public Sub S_files_save_str(ByVal kind As String, ByVal str As String)

        '这是按string 方式保存内容的方法

        If str = Nothing Then
            S_MsgA("未发现需要保存的任何内容！")
            Exit Sub
        End If

        SaveF1.FileName = kind
        SaveF1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"

        If SaveF1.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveF1.FileName <> "" Then
            Using Writer As IO.StreamWriter = New IO.StreamWriter(SaveF1.FileName)
                Writer.WriteLine(str)
                Writer.Close()
            End Using
        End If

    End Sub
    ''' <summary>
    ''' At most rows 0 to 14 are written, and dashes are removed from column 0. When s is not 10,
    ''' the bets go on one line separated by spaces, so rows "1-2-3" and "4-5-6" become "123 456".
    ''' When s is 10, the default, each bet gets its own line. The label is updated before the
    ''' dialog opens, even if the user cancels.
    ''' </summary>
    Public Sub S_files_save(ByVal kind As String, ByVal dgw As DataTable, Optional ByVal s As Integer = 10)

        '这是按data.table设定保存内容的方法
        '实际使用中发现，将当期的记录控制在15注左右，便于识别，开奖时容易对比

        If dgw.Rows.Count = 0 Then
            S_MsgA("无投注结果需要保存！")
            Exit Sub
        End If
        lb_m_wning.Text = "未注册,仅能保存前15注！"
        Dim jj As Integer
        Dim max As Integer = 14

        SaveF1.FileName = kind
        SaveF1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"

        If SaveF1.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveF1.FileName <> "" Then
            Using Writer As IO.StreamWriter = New IO.StreamWriter(SaveF1.FileName)
                If s <> 10 Then
                    Dim str As String = ""
                    For jj = 0 To dgw.Rows.Count - 1
                        If jj <= max Then
                            Dim str1 As String = dgw.Rows(jj).Item(0)
                            Dim stmp As String = ""
                            For ii As Integer = 1 To str1.Length

                                If Mid(str1, ii, 1) <> "-" Then
                                    stmp = stmp & Mid(str1, ii, 1)
                                End If
                            Next
                            str = str & stmp & " "

                        End If
                    Next
                    Writer.WriteLine(Trim(str))
                Else
                    For jj = 0 To dgw.Rows.Count - 1
                        If jj <= max Then
                            Dim str1 As String = dgw.Rows(jj).Item(0)
                            Dim stmp As String = ""
                            For ii As Integer = 1 To str1.Length

                                If Mid(str1, ii, 1) <> "-" Then
                                    stmp = stmp & Mid(str1, ii, 1)
                                End If
                            Next
                            Writer.WriteLine(stmp)
                        End If
                    Next
                End If
                Writer.Close()
            End Using
        End If


    End Sub

    ''' <summary>
    ''' Writes the value of the second cell of every grid row, one per line, with no row cap. In
    ''' grids filled by S_files_import, the second cell is the bet itself.
    ''' </summary>
    Public Sub S_files_dgw_save(ByVal kind As String, ByVal dgw As DataGridView)

        '这是按dgw转储方式保存内容的方法

        If dgw.RowCount = 0 Then
            S_MsgA("无投注结果需要保存！")
            Exit Sub
        End If

        SaveF1.FileName = kind
        SaveF1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"

        If SaveF1.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso SaveF1.FileName <> "" Then
            Dim jj As Integer
            Using Writer As IO.StreamWriter = New IO.StreamWriter(SaveF1.FileName)
                For jj = 0 To dgw.Rows.Count - 1
                    Dim str As String = dgw.Rows(jj).Cells(0).Value.ToString
                    Dim stmp As String = ""
                    For ii As Integer = 1 To str.Length

                        If Mid(str, ii, 1) <> "-" Then
                            stmp = stmp & Mid(str, ii, 1)
                        End If
                    Next

                    Writer.WriteLine(dgw.Rows(jj).Cells(1).Value)
                Next
                Writer.Close()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Clears both two-digit grids and D2xzu, then derives order-free forms of the bets. Dashes are
    ''' stripped, the first two digits are taken, and F_sortAB orders them, so "7-3" becomes "37".
    ''' </summary>
    Public Sub S_2x_result()
        Dgw_2xzi.RowCount = 0
        Dgw_2xzu.RowCount = 0
        S_Cln_D2xzu()
        If D2xzi.Rows.Count = 0 Then
            MsgBox("抱歉:" & vbCrLf & vbCrLf _
              & "    没有符合您要求的投注!" & vbCrLf & vbCrLf _
              & "    请修改设置后再试!", MsgBoxStyle.Information, "谨慎操作...")
            Lb_num_2xzi.Text = "0"
            Lb_num_2xzu.Text = "0"
        Else

            Dim jj As Integer
            Dim x2xzi As Integer = 0
            Dim x2xzu As Integer = 0
            Dim Dtmp As New DataTable("Dtmp")
            Dtmp.Columns.Add("zu", Type.GetType("System.String"))

            For jj = 0 To D2xzi.Rows.Count - 1
                Dim stmp As String = ""
                Dim str As String = D2xzi.Rows(jj).Item(0)
                For ii As Integer = 1 To str.Length
                    If Mid(str, ii, 1) <> "-" Then
                        stmp = stmp & Mid(str, ii, 1)
                    End If
                Next
                Dtmp.Rows.Add(F_sortAB(Mid(stmp, 1, 1) & Mid(stmp, 2, 1)))
            Next

            ' Dtmp is passed through S_Delrepeat and then sorted on zu. ToTable builds a new
            ' table, so D2xzu ends with a column named zu rather than the tu that S_Cln_D2xzu
            ' created.
            S_Delrepeat(Dtmp)

            Dim dv As DataView = Dtmp.DefaultView
            dv.Sort = "zu Asc"
            D2xzu = dv.ToTable()

            ' Resetting Dtmp is possible only because ToTable copied its rows into D2xzu.
            Dtmp.Reset()

            ' Index 14 is the last one shown, so each grid shows at most 15 rows. The count labels
            ' still report the full table sizes.
            x2xzi = 14
            x2xzu = 14
            If Dkrgs = 0 And D2xzi.Rows.Count > 15 Then
                lb_m_wning.Text = "未注册,仅能显示前15注！"
            End If

            For jj = 0 To D2xzi.Rows.Count - 1
                If jj <= x2xzi Then
                    Dgw_2xzi.Rows.Add(Dgw_2xzi.RowCount + 1, D2xzi.Rows(jj).Item(0))
                End If
            Next

            For jj = 0 To D2xzu.Rows.Count - 1
                If jj <= x2xzu Then
                    Dgw_2xzu.Rows.Add(jj + 1, D2xzu.Rows(jj).Item(0))
                End If
            Next
            Lb_num_2xzi.Text = D2xzi.Rows.Count
            Lb_num_2xzu.Text = D2xzu.Rows.Count
            lb_m_wning.Text = "已就绪..."
        End If
    End Sub

    ''' <summary>
    ''' Mirrors S_2x_result for three-digit bets. Here each zix value goes to F_SortStr_Ndel
    ''' unchanged, with no dash stripping, and the result lands in D3xzu under the column zu.
    ''' </summary>
    Public Sub S_3x_result()
        Dgw_3xzi.RowCount = 0
        Dgw_3xzu.RowCount = 0
        S_Cln_D3xzu()

        If D3xzi.Rows.Count = 0 Then
            MsgBox("抱歉:" & vbCrLf & vbCrLf _
              & "    没有符合您要求的投注!" & vbCrLf & vbCrLf _
              & "    请修改设置后再试!", MsgBoxStyle.Information, "谨慎操作...")
            Lb_num_3xzi.Text = "0"
            Lb_num_3xzu.Text = "0"
        Else

            Dim jj As Integer
            Dim x3xzi As Integer = 0
            Dim x3xzu As Integer = 0
            Dim Dtmp As New DataTable("Dtmp")
            Dtmp.Columns.Add("zu", Type.GetType("System.String"))
            For jj = 0 To D3xzi.Rows.Count - 1
                Dim str1 As String = D3xzi.Rows(jj).Item(0)
                Dtmp.Rows.Add(F_SortStr_Ndel(str1))
            Next

            S_Delrepeat(Dtmp)

            Dim dv As DataView = Dtmp.DefaultView
            dv.Sort = "zu Asc"
            D3xzu = dv.ToTable()
            Dtmp.Reset()

            ' As in the two-digit routine, each grid shows at most 15 rows, while both labels show
            ' full counts.
            x3xzi = 14
            x3xzu = 14

            If Dkrgs = 0 And D3xzi.Rows.Count > 15 Then
                lb_m_wning.Text = "未注册,仅能显示前15注！"
            End If

            For jj = 0 To D3xzi.Rows.Count - 1
                If jj <= x3xzi Then
                    Dgw_3xzi.Rows.Add(Dgw_3xzi.RowCount + 1, D3xzi.Rows(jj).Item(0))
                End If
            Next

            For jj = 0 To D3xzu.Rows.Count - 1
                If jj <= x3xzu Then
                    Dgw_3xzu.Rows.Add(Dgw_3xzu.RowCount + 1, D3xzu.Rows(jj).Item(0))
                End If
            Next
            Lb_num_3xzi.Text = D3xzi.Rows.Count
            Lb_num_3xzu.Text = D3xzu.Rows.Count
            lb_m_wning.Text = "已就绪..."
        End If

    End Sub

    ''' <summary>
    ''' Fills Dgw_5x with the first page of D5x and reports the total and the page count. Pages hold
    ''' 500 bets each, and only the first page is drawn here, with Tx_CurPage set to 1.
    ''' </summary>
    Public Sub S_5x_result()

        Dgw_5x.RowCount = 0
        Dim num As Integer = D5x.Rows.Count
        Dim nump As Long

        If D5x.Rows.Count = 0 Then
            Lb_num_5x.Text = "0"
            Lb_5x_page.Text = "0"
            Tx_CurPage.Text = ""
            MsgBox("抱歉:" & vbCrLf & vbCrLf _
              & "没有符合您过滤要求的投注!" & vbCrLf _
              & "可能设置的过滤条件太多或者不正确。" _
              & vbCrLf & vbCrLf _
              & "请修改过滤设置后再试!", MsgBoxStyle.Information, "谨慎操作...")
            Exit Sub
        Else
            Lb_num_5x.Text = D5x.Rows.Count.ToString()
        End If

        '0:如果号码超过500，则第一页载入前500个，计算页码数并显示

        If num <= 500 Then
            nump = 1
        ElseIf num > 500 And num Mod 500 = 0 Then
            nump = num / 500
        ElseIf num > 500 And num Mod 500 <> 0 Then
            nump = Int(num / 500) + 1
        End If

        Dim ii As Integer
        Dim jjmax As Integer
        If num <= 500 Then
            jjmax = D5x.Rows.Count - 1
        Else
            jjmax = 499
        End If
        ' With Dkrgs = 0, the 15-row cap applies only when jjmax exceeds 15, meaning 17 or more
        ' bets. Exactly 16 bets are all shown.
        If jjmax > 15 And Dkrgs = 0 Then
            lb_m_wning.Text = "未注册,仅能显示前15注！"
            jjmax = 14
        End If

        For ii = 0 To D5x.Rows.Count - 1
            If ii <= jjmax Then
                Dgw_5x.Rows.Add(Dgw_5x.RowCount + 1, D5x.Rows(ii).Item(0))
            End If
        Next
        Lb_num_5x.Text = num
        Lb_5x_page.Text = nump.ToString
        Tx_CurPage.Text = 1
    End Sub

    ''' <summary>
    ''' Reset drops rows and columns together, so each S_Cln_ helper must recreate the schema, zix
    ''' and rong here, before any Rows.Add.
    ''' </summary>
    Private Sub S_Cln_D3xzi()

        D3xzi.Reset()
        D3xzi.Columns.Add("zix", Type.GetType("System.String"))
        D3xzi.Columns.Add("rong", Type.GetType("System.Int32"))

    End Sub

    Private Sub S_Cln_D2xzi()

        D2xzi.Reset()
        D2xzi.Columns.Add("zix", Type.GetType("System.String"))
        D2xzi.Columns.Add("rong", Type.GetType("System.Int32"))

    End Sub

    Private Sub S_Cln_D5x()

        D5x.Reset()
        D5x.Columns.Add("zix", Type.GetType("System.String"))
        D5x.Columns.Add("rong", Type.GetType("System.Int32"))

    End Sub

    ''' <summary>
    ''' The grouped tables start with a single tu column. The result routines later replace D2xzu
    ''' and D3xzu with sorted copies whose column is zu.
    ''' </summary>
    Private Sub S_Cln_D3xzu()

        D3xzu.Reset()
        D3xzu.Columns.Add("tu", Type.GetType("System.String"))

    End Sub
    Private Sub S_Cln_D2xzu()

        D2xzu.Reset()
        D2xzu.Columns.Add("tu", Type.GetType("System.String"))

    End Sub

    Private Sub S_Cln_Dgw(ByVal dgw As DataGridView)
        dgw.RowCount = 0
    End Sub

    ''' <summary>
    ''' Returns 30 buttons in three groups of ten, b, then s, then g, so slot = group * 10 + digit
    ''' and btn_s4 sits at 14. With no As clause, callers receive the array typed as Object.
    ''' </summary>
    Private Function F_3xball()
        Dim Btnx(29) As Button
        Btnx(0) = Btn_b0
        Btnx(1) = Btn_b1
        Btnx(2) = Btn_b2
        Btnx(3) = btn_b3
        Btnx(4) = btn_b4
        Btnx(5) = btn_b5
        Btnx(6) = btn_b6
        Btnx(7) = btn_b7
        Btnx(8) = btn_b8
        Btnx(9) = btn_b9

        Btnx(10) = btn_s0
        Btnx(11) = btn_s1
        Btnx(12) = btn_s2
        Btnx(13) = btn_s3
        Btnx(14) = btn_s4
        Btnx(15) = btn_s5
        Btnx(16) = btn_s6
        Btnx(17) = btn_s7
        Btnx(18) = btn_s8
        Btnx(19) = btn_s9

        Btnx(20) = btn_g0
        Btnx(21) = btn_g1
        Btnx(22) = btn_g2
        Btnx(23) = btn_g3
        Btnx(24) = btn_g4
        Btnx(25) = btn_g5
        Btnx(26) = btn_g6
        Btnx(27) = btn_g7
        Btnx(28) = btn_g8
        Btnx(29) = btn_g9

        Return Btnx
    End Function

    ''' <summary>
    ''' Uses the same 30-slot layout as F_3xball, but the buttons carry designer numbers. Array
    ''' position is the only link between a button and its slot, so swapping two lines changes which
    ''' button answers for that slot.
    ''' </summary>
    Private Function F_2xball()
        Dim Btnx(29) As Button
        Btnx(0) = Button64
        Btnx(1) = Button58
        Btnx(2) = Button66
        Btnx(3) = Button51
        Btnx(4) = Button69
        Btnx(5) = Button70
        Btnx(6) = Button72
        Btnx(7) = Button62
        Btnx(8) = Button60
        Btnx(9) = Button71
        Btnx(10) = Button67
        Btnx(11) = Button68
        Btnx(12) = Button61
        Btnx(13) = Button57
        Btnx(14) = Button56
        Btnx(15) = Button53
        Btnx(16) = Button63
        Btnx(17) = Button49
        Btnx(18) = Button65
        Btnx(19) = Button59
        Btnx(20) = Button355
        Btnx(21) = Button358
        Btnx(22) = Button354
        Btnx(23) = Button359
        Btnx(24) = Button353
        Btnx(25) = Button352
        Btnx(26) = Button292
        Btnx(27) = Button356
        Btnx(28) = Button357
        Btnx(29) = Button351
        Return Btnx
    End Function

End Class
