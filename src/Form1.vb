''' <summary>
''' Solves a four-number puzzle: it finds every way to combine the four entered numbers with +, -,
''' *, / and brackets so that the result equals the target in TextBox5. Digits typed or clicked in
''' from the keypad labels fill TextBox1 to TextBox4, moving focus along, and bt1enab enables the
''' search and save buttons once all four are filled. keisan tries every ordering, bracket layout
''' and operator triple, evaluates each one through Enzan, and passes every hit to EnzanKekka, which
''' writes it as text into listAnswer (no brackets) or ListBox1 (brackets). Button1_Click puts the
''' unbracketed lines first, and kensaku with sLBSearch removes duplicate lines, which appear when
''' numbers repeat. The clearing and firstMatchKept flags are state shared between handlers to guard
''' the clear and the duplicate removal.
''' </summary>
Public Class Form1

    'ボタン等の制御
    Dim firstMatchKept, clearing As Boolean

    ''' <summary>
    ''' Values 1 to 4 rise with binding strength, so keisan compares operators with &gt; and &gt;=
    ''' to decide grouping: "above Minus" means Times or Par, and ties between + and - or between *
    ''' and / give the same value in either order.
    ''' </summary>
    Enum Enzanshi
        Plus = 1
        Minus
        Times
        Par
    End Enum


    ''' <summary>
    ''' Never placed on the form; it only collects unbracketed (pattern 0) expressions so that
    ''' Button1_Click can list them ahead of the bracketed ones.
    ''' </summary>
    Dim listAnswer As New ListBox
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Both buttons stay disabled until bt1enab sees all four number boxes filled.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ボタン制御フラグ
        Button1.Enabled = False
        Button3.Enabled = False

    End Sub

    Private Sub Label103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label103.Click

    End Sub

    ''' <summary>
    ''' Each of the four number handlers accepts digits only; a bad entry is wiped, which fires the
    ''' handler again with empty text. A valid entry sends focus to the next box, cycling 1, 2, 3, 4
    ''' and back to 1, before bt1enab runs.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        If TextBox1.Text <> "" Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(TextBox1.Text, "^[0-9]+$") Then
                MessageBox.Show("数字のみ入力できます・・・")
                TextBox1.Text = ""
                TextBox1.Focus()
            Else
                TextBox2.Focus()
            End If

        End If

        bt1enab()



    End Sub

    ''' <summary>
    ''' Same check as TextBox1; a valid entry moves focus to TextBox3.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

        If TextBox2.Text <> "" Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(TextBox2.Text, "^[0-9]+$") Then
                MessageBox.Show("数字のみ入力できます・・・")
                TextBox2.Text = ""
                TextBox2.Focus()
            Else
                TextBox3.Focus()
            End If

        End If

        bt1enab()


    End Sub

    ''' <summary>
    ''' Same check; a valid entry moves focus to TextBox4.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

        If TextBox3.Text <> "" Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(TextBox3.Text, "^[0-9]+$") Then
                MessageBox.Show("数字のみ入力できます・・・")
                TextBox3.Text = ""
                TextBox3.Focus()
            Else
                TextBox4.Focus()
            End If

        End If

        bt1enab()

    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

        If TextBox4.Text <> "" Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(TextBox4.Text, "^[0-9]+$") Then
                MessageBox.Show("数字のみ入力できます・・・")
                TextBox4.Text = ""
                TextBox4.Focus()
            Else
                ' Focus wraps back to the first box after the fourth.
                TextBox1.Focus()
            End If

        End If

        bt1enab()

    End Sub

    '検索ボタンの有効無効判断
    Sub bt1enab()

        ' clearing is raised while Button2 clears the boxes. Each clear fires TextChanged, and without
        ' this exit the buttons and focus would be reset partway through.
        If clearing = True Then Exit Sub

        If TextBox1.Text <> "" And TextBox2.Text <> "" And TextBox3.Text <> "" And TextBox4.Text <> "" Then

            Button1.Enabled = True
            Button3.Enabled = True


        Else
            Button1.Enabled = False
            Button3.Enabled = False

        End If
        ' Focus on a disabled button does nothing, so focus stays on the next input box until all
        ' four are filled, and only then lands on Button1.
        Button1.Focus()

    End Sub

    ''' <summary>
    ''' Resets the puzzle: empties the four inputs and both result lists, disables search and save,
    ''' and leaves focus in TextBox1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' clearing must be set before the boxes are cleared and reset only after the last one.
        clearing = True
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox1.Focus()
        ListBox1.Items.Clear()
        listAnswer.Items.Clear()
        Button1.Enabled = False
        Button3.Enabled = False
        clearing = False

    End Sub

    'ラベルを押したときフォーカスのある入力欄に文字入力
    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label103.Click, Label102.Click, Label101.Click, Label109.Click, Label108.Click, Label107.Click, Label106.Click, Label105.Click, Label104.Click, Label110.Click

        ' Labels cannot take focus, so the input box the user was in stays focused and receives
        ' the label text. In the number boxes the text replaces the content, which fires
        ' TextChanged and moves focus on.
        If TextBox1.Focused Then
            TextBox1.Text = sender.Text
        ElseIf TextBox2.Focused Then
            TextBox2.Text = sender.Text
        ElseIf TextBox3.Focused Then
            TextBox3.Text = sender.Text
        ElseIf TextBox4.Focused Then
            TextBox4.Text = sender.Text
        ElseIf TextBox5.Focused Then

            ' Digits for the target are appended, with the caret kept at the end.
            TextBox5.Text = TextBox5.Text & sender.Text
            TextBox5.SelectionStart = Len(TextBox5.Text)
            ' Keeps a rolling window of three digits: with "123" shown, a click on 4 gives "1234"
            ' and then "234".
            If Len(TextBox5.Text) = 4 Then
                TextBox5.Text = Mid(TextBox5.Text, 2, 3)
                TextBox5.SelectionStart = 3
            End If

        End If

    End Sub

    'ラベルを押したときラベルの色を背景に設定、色のないラベルを押すとフォームの背景色にするで白をしてい
    Private Sub clorLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click, Label9.Click, Label8.Click, Label7.Click, Label6.Click, Label5.Click, Label4.Click, Label3.Click, Label16.Click, Label14.Click, Label13.Click, Label12.Click, Label11.Click

        ' The form takes the background colour of whichever colour label was clicked.
        Me.BackColor = sender.BackColor

    End Sub

    '式に使う数字をクリック時にクリアする
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        ' KeyPress fires before the typed character is inserted, so clearing here makes each key
        ' replace the old number. TextChanged then fires twice, once empty and once with the new
        ' digit.
        If TextBox1.Text <> "" Then
            TextBox1.Text = ""
        End If

    End Sub

    Private Sub TextBox5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.LostFocus

        If TextBox5.Text <> "" Then
            ' The class [0-99999] is the same as [0-9], so any run of digits passes. An invalid or
            ' empty target falls back to "10".
            If Not System.Text.RegularExpressions.Regex.IsMatch(TextBox5.Text, "^[0-99999]+$") Then
                MessageBox.Show("数字のみ入力できます・・・")
                TextBox5.Text = "10"
                TextBox5.Focus()
            End If
        Else
            TextBox5.Text = "10"
        End If

    End Sub

    Private Sub TextBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox3.MouseClick, TextBox4.MouseClick, TextBox2.MouseClick, TextBox1.MouseClick, TextBox5.MouseClick

        ' Clicking any input box empties it; for the number boxes this fires TextChanged, which
        ' disables the buttons again.
        sender.Text = ""

    End Sub

    ''' <summary>
    ''' Tries 24 orderings × 5 bracket layouts × 64 operator triples = 7680 expressions. Each is
    ''' evaluated in Double so fractional steps such as 1/2 survive, and each one equal to the
    ''' target goes to EnzanKekka. Equal input numbers give repeated lines.
    ''' </summary>
    Sub keisan()

        ' Both arrays span 0 to 4, but only 1 to 4 are used, matching TextBox1 to TextBox4.
        Dim Num(4) As Integer '数字入力配列
        Dim Atai(4) As Integer '計算用代入配列
        Dim AT1, AT2, Total As Double

        Num(1) = TextBox1.Text
        Num(2) = TextBox2.Text
        Num(3) = TextBox3.Text
        Num(4) = TextBox4.Text

        ' The guards at the Pt3 and Pt4 levels reject any repeated position, so the innermost body
        ' runs once for each of the 24 permutations. For example, inputs 1,2,3,4 with Pt1=2,
        ' Pt2=1, Pt3=4, Pt4=3 give Atai 2,1,4,3.
        For Pt1 = 1 To 4
            Atai(1) = Num(Pt1)

            For Pt2 = 1 To 4
                If Pt1 <> Pt2 Then
                    Atai(2) = Num(Pt2)
                End If

                For Pt3 = 1 To 4
                    If Pt1 <> Pt2 And Pt1 <> Pt3 And Pt2 <> Pt3 Then
                        Atai(3) = Num(Pt3)

                        For Pt4 = 1 To 4
                            If Pt1 <> Pt2 And Pt1 <> Pt3 And Pt1 <> Pt4 And Pt2 <> Pt3 And Pt2 <> Pt4 And Pt3 <> Pt4 Then
                                Atai(4) = Num(Pt4)

                                ' Ptn picks the bracket layout that EnzanKekka later prints: 0
                                ' none, 1 (a?b)?(c?d), 2 a?(b?c)?d, 3 (a?b?c)?d, 4 a?(b?c?d).
                                For Ptn = 0 To 4

                                    For sy1 = Enzanshi.Plus To Enzanshi.Par
                                        For sy2 = Enzanshi.Plus To Enzanshi.Par
                                            For sy3 = Enzanshi.Plus To Enzanshi.Par

                                                Total = 0

                                                Select Case Ptn
                                                    ' No brackets, so the usual precedence is applied by
                                                    ' hand. Example 1+2*3-4: AT1 = 2*3 = 6; op3 is not
                                                    ' above Minus, so AT2 = 1+6 = 7 and Total = 7-4 = 3.
                                                    Case 0 '全体

                                                        AT1 = Enzan(Atai(1), Atai(2), sy1)
                                                        AT2 = Enzan(Atai(3), Atai(4), sy3)
                                                        If sy2 = Enzanshi.Minus Then
                                                            ' a op1 b - c op3 d is AT1 + ((-c) op3 d) for every op3.
                                                            AT2 = Enzan(-Atai(3), Atai(4), sy3)
                                                            ' sy2 is the counter of its own For loop, so it is
                                                            ' switched to Plus only for this call and restored
                                                            ' at once. Left at Plus, the loop would step back to
                                                            ' Minus and never end.
                                                            sy2 = Enzanshi.Plus
                                                            Total = Enzan(AT1, AT2, sy2)
                                                            sy2 = Enzanshi.Minus
                                                        Else
                                                            If sy2 > Enzanshi.Minus Then
                                                                ' Both op1 and op2 are * or /, so plain
                                                                ' left-to-right order is right.
                                                                If sy1 > Enzanshi.Minus Then
                                                                    AT2 = Enzan(AT1, Atai(3), sy2)
                                                                    Total = Enzan(AT2, Atai(4), sy3)
                                                                Else
                                                                    ' op1 is + or -, so b op2 c is done first; if op3 is
                                                                    ' also * or /, d joins that group before op1 is
                                                                    ' applied.
                                                                    AT1 = Enzan(Atai(2), Atai(3), sy2)
                                                                    If sy3 > Enzanshi.Minus Then
                                                                        AT2 = Enzan(AT1, Atai(4), sy3)
                                                                        Total = Enzan(Atai(1), AT2, sy1)
                                                                    Else
                                                                        AT2 = Enzan(Atai(1), AT1, sy1)
                                                                        Total = Enzan(AT2, Atai(4), sy3)
                                                                    End If
                                                                End If

                                                            Else
                                                                ' Here op2 is Plus, so (a op1 b) + (c op3 d) matches
                                                                ' the unbracketed result for every op1 and op3.
                                                                Total = Enzan(AT1, AT2, sy2)
                                                            End If
                                                        End If

                                                    Case 1 '()()

                                                        AT1 = Enzan(Atai(1), Atai(2), sy1)
                                                        AT2 = Enzan(Atai(3), Atai(4), sy3)
                                                        Total = Enzan(AT1, AT2, sy2)

                                                    Case 2 '1(23)4

                                                        AT1 = Enzan(Atai(2), Atai(3), sy2)

                                                        ' With (b op2 c) done, whichever outer operator has
                                                        ' the larger value goes first, and the left one wins
                                                        ' a tie. Example 8-(6/2)*2: Minus < Times, so AT2 =
                                                        ' 3*2 = 6 and Total = 8-6 = 2.
                                                        If sy1 >= sy3 Then
                                                            AT2 = Enzan(Atai(1), AT1, sy1)
                                                            Total = Enzan(AT2, Atai(4), sy3)
                                                        Else
                                                            AT2 = Enzan(AT1, Atai(4), sy3)
                                                            Total = Enzan(Atai(1), AT2, sy1)
                                                        End If

                                                    Case 3 '((12)3)4

                                                        ' Inside the bracket a op1 b op2 c; if op2 binds
                                                        ' tighter, X = b op2 c is taken first and then X op1
                                                        ' a. For Minus the swapped operands need a sign
                                                        ' flip: 5-2*3 gives X = 6, 6-5 = 1, flipped to -1.
                                                        If sy1 >= sy2 Then
                                                            AT1 = Enzan(Atai(1), Atai(2), sy1)
                                                            AT2 = Enzan(AT1, Atai(3), sy2)
                                                        Else
                                                            AT1 = Enzan(Atai(2), Atai(3), sy2)
                                                            AT2 = Enzan(AT1, Atai(1), sy1)
                                                            If sy1 = Enzanshi.Minus Then
                                                                AT2 = AT2 * -1
                                                            End If
                                                        End If
                                                        Total = Enzan(AT2, Atai(4), sy3)


                                                    Case 4 '1(2(34))

                                                        ' Inside the bracket b op2 c op3 d, the same
                                                        ' precedence test decides the grouping, and the
                                                        ' result is then combined with a through op1.
                                                        If sy2 >= sy3 Then
                                                            AT1 = Enzan(Atai(2), Atai(3), sy2)
                                                            AT2 = Enzan(AT1, Atai(4), sy3)
                                                        Else
                                                            AT1 = Enzan(Atai(3), Atai(4), sy3)
                                                            AT2 = Enzan(Atai(2), AT1, sy2)
                                                        End If

                                                        Total = Enzan(Atai(1), AT2, sy1)

                                                End Select


                                                ' Enzan gives NaN for a division by zero, and NaN
                                                ' never equals the target. CUShort throws if the
                                                ' target text is not a number from 0 to 65535.
                                                If Total = CUShort(TextBox5.Text) Then
                                                    ' The bracket layout, the permuted values and the
                                                    ' three operators are enough for EnzanKekka to
                                                    ' rebuild the text.
                                                    EnzanKekka(Ptn, Atai, sy1, sy2, sy3)

                                                End If

                                            Next
                                        Next

                                    Next

                                Next
                            End If

                        Next

                    End If

                Next

            Next
        Next

    End Sub

    ''' <summary>
    ''' Applies one binary step. A zero divisor yields NaN, which carries through every later step.
    ''' An operator value outside 1 to 4 leaves the result at 0.
    ''' </summary>
    Private Function Enzan(ByVal Atai1 As Double, ByVal Atai2 As Double, ByVal Enzanshi As Enzanshi) As Double
        '演算処理

        Select Case Enzanshi

            Case Enzanshi.Plus '足し算
                Enzan = Atai1 + Atai2
            Case Enzanshi.Minus '引き算
                Enzan = Atai1 - Atai2
            Case Enzanshi.Times '掛け算
                Enzan = Atai1 * Atai2
            Case Enzanshi.Par '割り算
                Enzan = If(Atai2 = 0, Double.NaN, Atai1 / Atai2)
        End Select

    End Function

    ''' <summary>
    ''' Gives the symbol printed for each operator; any other value returns Nothing.
    ''' </summary>
    Private Function ToEnzanshi(ByVal Enzan As Enzanshi) As String
        'to文字列（演算子）

        Select Case Enzan
            Case Enzanshi.Plus
                ToEnzanshi = "+"
            Case Enzanshi.Minus
                ToEnzanshi = "-"
            Case Enzanshi.Times
                ToEnzanshi = "*"
            Case Enzanshi.Par
                ToEnzanshi = "/"
        End Select

    End Function

    ''' <summary>
    ''' Builds the display string by appending values and symbols in order, with brackets inserted
    ''' according to the pattern. Pattern 2 with 1,2,3,4 and +, *, - gives "1+(2*3)-4".
    ''' </summary>
    Private Sub EnzanKekka(ByVal Pattern As Integer, ByVal AfterValue() As Integer, ByVal Enzan1 As Enzanshi, ByVal Enzan2 As Enzanshi, ByVal Enzan3 As Enzanshi)
        '文字列変換

        Dim Answer As New TextBox
        ' A TextBox that is never shown serves only as a string buffer here.
        Answer.Text = ""

        If Pattern = 1 Or Pattern = 3 Then Answer.Text &= "("
        Answer.Text &= AfterValue(1)
        Answer.Text &= (ToEnzanshi(Enzan1))
        If Pattern = 2 Or Pattern = 4 Then Answer.Text &= "("
        Answer.Text &= AfterValue(2)
        If Pattern = 1 Then Answer.Text &= ")"
        Answer.Text &= ToEnzanshi(Enzan2)
        If Pattern = 1 Then Answer.Text &= "("
        Answer.Text &= AfterValue(3)
        If Pattern = 2 Or Pattern = 3 Then Answer.Text &= ")"
        Answer.Text &= ToEnzanshi(Enzan3)
        Answer.Text &= AfterValue(4)
        If Pattern = 1 Or Pattern = 4 Then Answer.Text &= ")"

        ' Unbracketed results go to listAnswer so that they can be listed first.
        If Pattern = 0 Then
            listAnswer.Items.Add(Answer.Text)
        Else
            ListBox1.Items.Add(Answer.Text)
        End If
    End Sub

    ''' <summary>
    ''' Runs a full search: it clears both lists, fills them through keisan, then copies listAnswer
    ''' into the top of ListBox1. It shows one message line when nothing matched, and deduplicates
    ''' only when there are results.
    ''' </summary>
    Private Sub Button1_Click() Handles Button1.Click

        'リストボックスクリア

        ListBox1.Items.Clear()
        listAnswer.Items.Clear()
        keisan()

        If listAnswer.Items.Count <> 0 Then
            For pvi As Integer = 0 To listAnswer.Items.Count - 1
                ' Inserting at pvi keeps the listAnswer order ahead of the bracketed lines.
                ListBox1.Items.Insert(pvi, listAnswer.Items(pvi))
            Next
        End If

        If ListBox1.Items.Count <> 0 Then
            kensaku()
        Else
            ListBox1.Items.Add("不可能でした・・・((+_+))")
        End If


    End Sub

    ''' <summary>
    ''' For each item, searches for its exact text, keeps the first hit and deletes later copies.
    ''' The For bound is fixed when the loop starts, so the exit check stops at the last remaining
    ''' item; without it, removals would push ListBox1.Items(Pvi) past the end.
    ''' </summary>
    Private Sub kensaku()

        For Pvi As Integer = 0 To ListBox1.Items.Count - 1
            ' Reset for each new string so that its first copy is kept.
            firstMatchKept = False
            Call sLBSearch(ListBox1, ListBox1.Items(Pvi), 1)
            If Pvi >= ListBox1.Items.Count - 1 Then Exit Sub
        Next

    End Sub

    ''' <summary>
    ''' Searches ListBox1 for SearchStr after sPos. FindStringExact wraps round to the start, so a
    ''' hit at or before sPos means no further copy and ends the recursion. Exact = 1 matches whole
    ''' strings, and any other value matches prefixes.
    ''' </summary>
    Private Sub sLBSearch(ByVal LBox As ListBox, ByVal SearchStr As String, Optional ByVal Exact As Integer = 1, Optional ByVal sPos As Integer = -1)

        Dim holdPos As Integer = -1

        If Exact = 1 Then
            holdPos = ListBox1.FindStringExact(SearchStr, sPos)

        Else
            holdPos = ListBox1.FindString(SearchStr, sPos)

        End If

        If holdPos <= sPos Or holdPos = -1 Then
            Exit Sub
        Else
            With LBox
                ' firstMatchKept is set by the first exact match, and each later match is removed.
                ' The next item then moves into holdPos, so the search goes on from holdPos-1.
                If firstMatchKept = True Then ' 探索を始める
                    .Items.RemoveAt(holdPos)
                    If holdPos <= .Items.Count - 1 Then  ' 次を探す
                        sLBSearch(LBox, SearchStr, Exact, holdPos - 1)
                    Else
                        Exit Sub
                    End If
                Else
                    ' Example with items A,B,A,A: the A at 0 is kept; a search from 0 removes the
                    ' A at 2, giving A,B,A; a search from 1 removes the next A, giving A,B; then 2
                    ' is past the end.
                    firstMatchKept = True
                    If holdPos < .Items.Count - 1 Then  ' 次を探す
                        sLBSearch(LBox, SearchStr, Exact, holdPos)

                    Else
                        Exit Sub
                    End If

                End If
            End With

        End If

    End Sub

    ''' <summary>
    ''' Reruns the search so the file matches the current inputs, then asks for a path and saves the
    ''' list.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'output

        Button1_Click()

        SaveFileDialog1.Filter = "テキスト文書|*.txt|すべてのファイル|*.*"
        SaveFileDialog1.FileName = "四数字を指定数に.txt"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' StreamWriter on a path replaces any existing file there and writes UTF-8.
            Using sw As New System.IO.StreamWriter(SaveFileDialog1.FileName)

                ' The first line holds the four numbers run together and the second the target;
                ' every list line follows with a leading space, including the no-result message.
                sw.WriteLine("四数字:" & TextBox1.Text & TextBox2.Text & TextBox3.Text & TextBox4.Text)
                sw.WriteLine("指定数:" & TextBox5.Text)

                For Pvi As Integer = 0 To ListBox1.Items.Count - 1
                    sw.WriteLine(" " & ListBox1.Items(Pvi).ToString())
                Next
            End Using
        End If

    End Sub

End Class
