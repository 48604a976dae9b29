''' <summary>
''' Lets the user pick a pressure unit, either from ComboBox1's list or as a custom name in TextBox1
''' with its size in NumericUpDown1, and keeps b as the unit's size in pascals, j as a/b in hex and
''' X_name as its label. Nastavení and Nastavení_new load and save this as 32 hex characters: a
''' factor, a second 8-character field and the name padded to 8 characters. Nastavení carries the
''' factor itself, while Nastavení_new carries 1/b in the other number encoding. Loading drives the
''' same control handlers the user does, and every edit raises Zmena.
''' </summary>
Public Class uc_Jednotka

    ''' <summary>
    ''' "FFFFFFFF" marks the custom unit, where no ratio is stored.
    ''' </summary>
    Private j As String = "FFFFFFFF"
    Private a As Single = 1
    Private b As Single = 1
    Private X_name As String = ""
    Private Busy As Boolean = False
#Region "Event"
    Public Event Zmena()
#End Region

    Public Property Nastavení() As String
        Get
            ' Writes b first, then j, then the name as 16 hex digits.
            Return NumtoCrHexStr(b) + j + StrChartoStrHex(Pad_8(X_name))
        End Get

        Set(ByVal value As String)
            ' A string of any other length is ignored and the current unit stays.
            If value.Length = 32 Then
                If value.Substring(0, 8) <> "FFFFFFFF" Then
                    a = CrNumStrHex3toNum(value.Substring(0, 8))
                Else
                    a = 1
                End If
                If value.Substring(8, 8) <> "FFFFFFFF" Then
                    b = CrNumStrHex3toNum(value.Substring(8, 8))
                Else
                    b = 1
                End If
                X_name = StrHextoStrChar(value.Substring(16, 16)).Trim

                Try
                    j = NumtoCrHexStr(a / b)
                    Dim aa As Single = b
                    ' Setting the index fires ComboBox1_SelectedIndexChanged when it changes,
                    ' which overwrites b, so aa keeps the loaded factor. A matching list name then
                    ' takes that entry's own factor.
                    ComboBox1.SelectedIndex = 0
                    For i As Byte = 1 To ComboBox1.Items.Count
                        If ComboBox1.Items(i - 1) = X_name Then
                            ComboBox1.SelectedIndex = i - 1
                            rb_1.Checked = True

                        End If
                    Next
                    ' No match means a custom unit. Setting TextBox1 and NumericUpDown1 fires
                    ' TextBox1_TextChanged, leaving b = aa; for name "xyz" and b = 250 the label
                    ' reads "( 1 xyz ~ 250 Pa )".
                    If ComboBox1.SelectedIndex = 0 Then
                        rb_2.Checked = True
                        TextBox1.Text = X_name
                        ' Throws if aa lies outside 0 to 100000000, and the catch then resets j to
                        ' ratio 1.
                        NumericUpDown1.Value = aa
                    End If
                Catch
                    j = NumtoCrHexStr(1)
                End Try


            End If
        End Set
    End Property
    Public Property Nastavení_new() As String
        Get
            'Nastavení = D_A_C + D_B_C + C_text
            Try
                ' The second field is fixed at "FFFFFFFF", and any failure yields a constant
                ' fallback string.
                Return (NumtoCrNumStrHex2(1 / b)) & ("FFFFFFFF") & (StrChartoStrHex(Pad_8(X_name)))

            Catch EX As Exception
                Return "FFFFFFFFFFFFFFFF2020202020202020"
            End Try
        End Get

        Set(ByVal value As String)
            If value.Length = 32 Then
                Try
                    a = 1
                    ' Both markers mean factor 1, which also avoids dividing by zero. Otherwise a
                    ' stored 0.001 gives b = 1000, the same as list entry 2.
                    If ((value.Substring(8, 8) <> "FFFFFFFF") And (value.Substring(8, 8) <> "00000000")) Then
                        b = 1 / CrNumStrHex2toNum(value.Substring(8, 8))
                    Else
                        b = 1
                    End If
                Catch ex As Exception
                    a = 1
                    b = 1
                End Try
                X_name = StrHextoStrChar(value.Substring(16, 16)).Trim

                Try
                    j = NumtoCrHexStr(a / b)
                    Dim aa As Single = b
                    ComboBox1.SelectedIndex = 0
                    For i As Byte = 1 To ComboBox1.Items.Count
                        If ComboBox1.Items(i - 1) = X_name Then
                            ComboBox1.SelectedIndex = i - 1
                            rb_1.Checked = True

                        End If
                    Next
                    If ComboBox1.SelectedIndex = 0 Then
                        rb_2.Checked = True
                        TextBox1.Text = X_name
                        NumericUpDown1.Value = aa
                    End If
                Catch
                    j = NumtoCrHexStr(1)
                End Try

            End If
        End Set
    End Property

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' b is the unit's size in pascals. Index 0 is the custom unit, whose zero factor is stored
        ' as 1, as in TextBox1_TextChanged. Indexes 8 and 11 share 133.322.
        Select Case ComboBox1.SelectedIndex
            Case 0
                b = NumericUpDown1.Value
                If b = 0 Then b = 1
            Case 1
                b = 1
            Case 2
                b = 1000
            Case 3
                b = 1000000
            Case 4
                b = 100
            Case 5
                b = 100000
            Case 6
                b = 9.806
            Case 7
                b = 98.06
            Case 8
                b = 133.322
            Case 9
                b = 249.1
            Case 10
                b = 6894.76
            Case 11
                b = 133.322
        End Select

        If ComboBox1.SelectedIndex <> 0 Then
            X_name = ComboBox1.Text
            ' With a = 1 and kPa chosen, j encodes 0.001.
            j = NumtoCrHexStr(a / b)
            l_přepočet.Text = "( 1 " + X_name + " = " + b.ToString("# ### ##0.###") + " Pa )"
            TextBox1.Text = ""
        Else
            ' Picking index 0 by hand leaves b at NumericUpDown1's value until the text or number
            ' is edited.
            j = "FFFFFFFF"
        End If


        RaiseEvent Zmena()
    End Sub

    ''' <summary>
    ''' Runs for both the name and the size, and raises Zmena even when the name is empty and b is
    ''' left alone. Setting index 0 can fire ComboBox1_SelectedIndexChanged, which resets j to
    ''' "FFFFFFFF".
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, NumericUpDown1.ValueChanged
        If TextBox1.Text <> "" Then
            If NumericUpDown1.Value = 0 Then
                b = 1
            Else
                b = NumericUpDown1.Value
            End If
            X_name = TextBox1.Text
            l_přepočet.Text = "( 1 " + X_name + " ~ " + ((b * a).ToString("# ### ##0.###")) + " Pa )"

            ComboBox1.SelectedIndex = 0
        End If

        RaiseEvent Zmena()
    End Sub


    ''' <summary>
    ''' Only rb_1's change is handled, so visibility follows rb_2's state as read at that moment.
    ''' </summary>
    Private Sub rb_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_1.CheckedChanged

        ComboBox1.Visible = rb_1.Checked
        TextBox1.Visible = rb_2.Checked
        NumericUpDown1.Visible = rb_2.Checked
    End Sub
End Class
