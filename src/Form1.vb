' A form that builds random passwords and adds them to a multiline text box. The combo box handler
' stores the chosen length in ch, and the button handler reads it together with the checked radio
' button to pick an index range. It then calls NextSecure once per character, turns each index
' into a letter, digit or symbol through a fixed table, and prepends that character to TextBox1.
' The fields ch, x, y, z and sym hold state between these handlers, so a length must be chosen
' before the button does any generation.
Public Class Form1
    ''' <summary>
    ''' Password length from 4 to 15, written only by the combo box handler; it stays 0 until a
    ''' length is picked, and Button1_Click treats 0 as nothing chosen.
    ''' </summary>
    Dim ch As Integer
    ''' <summary>
    ''' x and y are the lower bound and exclusive upper bound of the character indexes; z counts
    ''' characters built so far and goes back to 0 after each password.
    ''' </summary>
    Dim x, y, z As Integer
    Dim pass, sym As String
    ''' <summary>
    ''' Checks that a length was chosen, maps the checked option to an index range, then adds ch
    ''' random characters followed by a line break to the top of TextBox1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ch = 0 Then
            MessageBox.Show("You Must Select Number Of Characters Before Continuing!", "User Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim rand As New System.Security.Cryptography.RNGCryptoServiceProvider
            ' Index ranges: [0,52) is the letters, [0,62) adds the digits, [0,73) adds the
            ' symbols, and [52,62) is the digits only.
            If RadioButton1.Checked = True Then
                x = 0
                y = 52
            ElseIf RadioButton2.Checked = True Then
                x = 0
                y = 62
            ElseIf RadioButton3.Checked = True Then
                x = 0
                y = 73
            ElseIf RadioButton4.Checked = True Then
                x = 52
                y = 62
            End If

            ' z starts at 0, so the loop runs exactly ch times; for example, ch = 8 gives eight
            ' characters.
            Do While z <> ch
                z += 1
                ' num lies in [x, y), so it always matches one branch of the table below.
                Dim num = NextSecure(rand, x, y)
                ' Table order is 0-25 for A-Z, 26-51 for a-z, 52-61 for 0-9 and 62-72 for eleven
                ' symbols; the ranges above rely on this order.
                If num = 0 Then
                    sym = "A"
                ElseIf num = 1 Then
                    sym = "B"
                ElseIf num = 2 Then
                    sym = "C"
                ElseIf num = 3 Then
                    sym = "D"
                ElseIf num = 4 Then
                    sym = "E"
                ElseIf num = 5 Then
                    sym = "F"
                ElseIf num = 6 Then
                    sym = "G"
                ElseIf num = 7 Then
                    sym = "H"
                ElseIf num = 8 Then
                    sym = "I"
                ElseIf num = 9 Then
                    sym = "J"
                ElseIf num = 10 Then
                    sym = "K"
                ElseIf num = 11 Then
                    sym = "L"
                ElseIf num = 12 Then
                    sym = "M"
                ElseIf num = 13 Then
                    sym = "N"
                ElseIf num = 14 Then
                    sym = "O"
                ElseIf num = 15 Then
                    sym = "P"
                ElseIf num = 16 Then
                    sym = "Q"
                ElseIf num = 17 Then
                    sym = "R"
                ElseIf num = 18 Then
                    sym = "S"
                ElseIf num = 19 Then
                    sym = "T"
                ElseIf num = 20 Then
                    sym = "U"
                ElseIf num = 21 Then
                    sym = "V"
                ElseIf num = 22 Then
                    sym = "W"
                ElseIf num = 23 Then
                    sym = "X"
                ElseIf num = 24 Then
                    sym = "Y"
                ElseIf num = 25 Then
                    sym = "Z"
                ElseIf num = 26 Then
                    sym = "a"
                ElseIf num = 27 Then
                    sym = "b"
                ElseIf num = 28 Then
                    sym = "c"
                ElseIf num = 29 Then
                    sym = "d"
                ElseIf num = 30 Then
                    sym = "e"
                ElseIf num = 31 Then
                    sym = "f"
                ElseIf num = 32 Then
                    sym = "g"
                ElseIf num = 33 Then
                    sym = "h"
                ElseIf num = 34 Then
                    sym = "i"
                ElseIf num = 35 Then
                    sym = "j"
                ElseIf num = 36 Then
                    sym = "k"
                ElseIf num = 37 Then
                    sym = "l"
                ElseIf num = 38 Then
                    sym = "m"
                ElseIf num = 39 Then
                    sym = "n"
                ElseIf num = 40 Then
                    sym = "o"
                ElseIf num = 41 Then
                    sym = "p"
                ElseIf num = 42 Then
                    sym = "q"
                ElseIf num = 43 Then
                    sym = "r"
                ElseIf num = 44 Then
                    sym = "s"
                ElseIf num = 45 Then
                    sym = "t"
                ElseIf num = 46 Then
                    sym = "u"
                ElseIf num = 47 Then
                    sym = "v"
                ElseIf num = 48 Then
                    sym = "w"
                ElseIf num = 49 Then
                    sym = "x"
                ElseIf num = 50 Then
                    sym = "y"
                ElseIf num = 51 Then
                    sym = "z"
                ElseIf num = 52 Then
                    sym = "0"
                ElseIf num = 53 Then
                    sym = "1"
                ElseIf num = 54 Then
                    sym = "2"
                ElseIf num = 55 Then
                    sym = "3"
                ElseIf num = 56 Then
                    sym = "4"
                ElseIf num = 57 Then
                    sym = "5"
                ElseIf num = 58 Then
                    sym = "6"
                ElseIf num = 59 Then
                    sym = "7"
                ElseIf num = 60 Then
                    sym = "8"
                ElseIf num = 61 Then
                    sym = "9"
                ElseIf num = 62 Then
                    sym = "!"
                ElseIf num = 63 Then
                    sym = "@"
                ElseIf num = 64 Then
                    sym = "#"
                ElseIf num = 65 Then
                    sym = "$"
                ElseIf num = 66 Then
                    sym = "%"
                ElseIf num = 67 Then
                    sym = "&"
                ElseIf num = 68 Then
                    sym = "*"
                ElseIf num = 69 Then
                    sym = "/"
                ElseIf num = 70 Then
                    sym = "?"
                ElseIf num = 71 Then
                    sym = "<"
                ElseIf num = 72 Then
                    sym = ">"
                End If
                ' Each character goes in front of the existing text, so the new password ends up
                ' at the top of the box.
                TextBox1.Text = sym & TextBox1.Text
            Loop
            ' The line break goes in front of the finished password, so the next password's
            ' characters sit on a separate line above it.
            TextBox1.Text = vbNewLine & TextBox1.Text
            ' Resetting z here lets the next click count again from 0 up to ch.
            z = 0
            rand.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns a uniform integer in [minValue, maxValue) from 4 random bytes, using rejection so
    ''' that no result comes up more often than another.
    ''' </summary>
    Private Function NextSecure(ByVal rng As System.Security.Cryptography.RNGCryptoServiceProvider, ByVal minValue As Integer, ByVal maxValue As Integer) As Integer
        ' An empty or reversed range returns minValue without reading any random bytes.
        If maxValue <= minValue Then Return minValue
        Dim range As UInteger = CUInt(maxValue - minValue)
        ' limit is the largest multiple of range that fits in a UInteger. For range 62,
        ' UInteger.MaxValue Mod 62 is 3, so limit is 4294967292, which is 62 × 69273666. The only
        ' draws rejected are the 4 values from 4294967292 upward.
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod range)
        Dim buffer(3) As Byte
        Dim value As UInteger
        Do
            rng.GetBytes(buffer)
            ' The loop repeats only while a draw falls in the uneven top slice above limit.
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        ' value Mod range is below range, so with minValue added the result stays below maxValue.
        Return minValue + CInt(value Mod range)
    End Function

    ''' <summary>
    ''' Maps combo index 0-11 to lengths 4-15 (ch = index + 4). An index of -1 (no selection) leaves
    ''' ch as it was.
    ''' </summary>
    Private Sub cmbNumeroCaratteri_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNumeroCaratteri.SelectedIndexChanged
        If cmbNumeroCaratteri.SelectedIndex = 0 Then
            ch = 4
        ElseIf cmbNumeroCaratteri.SelectedIndex = 1 Then
            ch = 5
        ElseIf cmbNumeroCaratteri.SelectedIndex = 2 Then
            ch = 6
        ElseIf cmbNumeroCaratteri.SelectedIndex = 3 Then
            ch = 7
        ElseIf cmbNumeroCaratteri.SelectedIndex = 4 Then
            ch = 8
        ElseIf cmbNumeroCaratteri.SelectedIndex = 5 Then
            ch = 9
        ElseIf cmbNumeroCaratteri.SelectedIndex = 6 Then
            ch = 10
        ElseIf cmbNumeroCaratteri.SelectedIndex = 7 Then
            ch = 11
        ElseIf cmbNumeroCaratteri.SelectedIndex = 8 Then
            ch = 12
        ElseIf cmbNumeroCaratteri.SelectedIndex = 9 Then
            ch = 13
        ElseIf cmbNumeroCaratteri.SelectedIndex = 10 Then
            ch = 14
        ElseIf cmbNumeroCaratteri.SelectedIndex = 11 Then
            ch = 15
        End If
    End Sub
End Class
