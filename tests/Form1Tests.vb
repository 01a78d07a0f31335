' Drives the real Form1 through its controls by name, with the form shown so that clicks fire.
Public Class Form1Tests
    ''' <summary>
    ''' Allowed set for RadioButton1, and also for a form whose options are left untouched.
    ''' </summary>
    Private Const Letters = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
    Private Const Digits = "0123456789"

    ' Shows a new Form1, checks the named option (Nothing keeps the form's default), then for each
    ' combo index given chooses it (-1 for none) and presses Button1; returns TextBox1's lines.
    Private Shared Function Press(radio As String, ParamArray indexes As Integer()) As String()
        Using form As New Form1()
            form.Show()
            ' Find(...)(0) throws if no control has that name, so a renamed control fails the test
            ' at once.
            If radio IsNot Nothing Then CType(form.Controls.Find(radio, True)(0), RadioButton).Checked = True
            Dim combo = CType(form.Controls.Find("cmbNumeroCaratteri", True)(0), ComboBox)
            Dim button = CType(form.Controls.Find("Button1", True)(0), Button)
            For Each index In indexes
                ' Setting -1 clears the selection, which stands for pressing with no length
                ' chosen.
                combo.SelectedIndex = index
                button.PerformClick()
            Next
            ' StringSplitOptions.None keeps empty entries, so the blank first line that the text
            ' is expected to start with stays at index 0 and the newest password sits at index 1.
            Return form.Controls.Find("TextBox1", True)(0).Text.Split({vbNewLine}, StringSplitOptions.None)
        End Using
    End Function

    <Theory>
    <InlineData("RadioButton1", Letters)>
    <InlineData("RadioButton2", Letters & Digits)>
    <InlineData("RadioButton3", Letters & Digits & "!@#$%&*/?<>")>
    <InlineData("RadioButton4", Digits)>
    Public Sub EachOptionGivesTheChosenLengthFromItsOwnSet(radio As String, allowed As String)
        ' The asserted pairs are index 0 to 4, 4 to 8 and 11 to 15, so the length is the combo
        ' index plus 4.
        Dim password = Press(radio, 4)(1)
        Assert.Equal(8, password.Length)
        Assert.All(password, Sub(c) Assert.Contains(CStr(c), allowed))
    End Sub

    <Fact>
    Public Sub LengthWithNoOptionTouchedGivesMixedLetters()
        Dim password = Press(Nothing, 11)(1)
        Assert.All(password, Sub(c) Assert.Contains(CStr(c), Letters))
        ' More than one distinct character rules out a single repeated letter; the password is the
        ' failure message.
        Assert.True(password.Distinct().Count() > 1, password)
    End Sub

    <Fact>
    Public Sub FirstAndLastComboEntriesGiveFourAndFifteen()
        Assert.Equal(4, Press("RadioButton1", 0)(1).Length)
        Assert.Equal(15, Press("RadioButton1", 11)(1).Length)
    End Sub

    <Fact>
    Public Sub SecondPressPutsTheNewerPasswordOnItsOwnLineAboveTheOlder()
        Dim lines = Press("RadioButton2", 0, 11)
        Assert.Equal({0, 15, 4}, lines.Select(Function(l) l.Length).ToArray())
    End Sub

    <Fact>
    Public Sub PressWithNoLengthShowsUserErrorAndAddsNothing()
        Dim shown As String = Nothing
        ' The Press call blocks while the error window is open, so this timer closes every open
        ' form other than Form1 after 200 ms and records its title.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form1).ToArray()
                                            shown = box.Text
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            Assert.Equal({""}, Press("RadioButton1", -1))
        End Using
        ' This is checked after Using, so the timer is already disposed.
        Assert.Equal("User Error", shown)
    End Sub
End Class
