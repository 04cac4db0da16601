Imports LibControl
Imports Xunit

Public Class LibControlTests
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102

    ''' <summary>Types through the window procedure, one WM_CHAR a character, as the keyboard does.</summary>
    Private Class TypingTextBox
        Inherits CsTextBox
        ''' <summary>
        ''' Each character goes straight to WndProc as WM_CHAR, so the box handles it as keyboard
        ''' input rather than as a Text assignment. Reading Handle creates the window if it does not
        ''' exist yet.
        ''' </summary>
        Public Sub Type(value As String)
            For Each c As Char In value
                Dim m As Message = Message.Create(Handle, WM_CHAR, New IntPtr(AscW(c)), IntPtr.Zero)
                WndProc(m)
            Next
        End Sub
    End Class

    Private Class CodeItem
        Public Property Cd As Integer
        Public Property Name As String
    End Class

    ''' <summary>Enter as the message loop hands it to the focused control.</summary>
    Private Shared Sub PressEnter(ctrl As Control)
        ' Enter is fed through PreProcessMessage, the step where the message loop offers keys to
        ' the focused control before normal handling.
        Dim m As Message = Message.Create(ctrl.Handle, WM_KEYDOWN, New IntPtr(Keys.Return), IntPtr.Zero)
        ctrl.PreProcessMessage(m)
    End Sub

    ''' <summary>
    ''' TabIndex follows the argument order, so focus moves in the order the controls are given.
    ''' Show and DoEvents create the windows before the test starts.
    ''' </summary>
    Private Shared Function ShowForm(ParamArray controls As Control()) As Form
        Dim form As New Form
        For i As Integer = 0 To controls.Length - 1
            controls(i).TabIndex = i
            controls(i).Top = i * 30
            form.Controls.Add(controls(i))
        Next
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Public Sub ModifiedCheckSeesChangesAndNotValuesPutBack()
        Dim txt As New CsTextBox With {.Text = "abc"}
        Dim rdoLeft As New CsRadioButton With {.Checked = True}
        Dim rdoRight As New CsRadioButton
        Dim cbo As New CsComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .ValueMember = "Cd", .DisplayMember = "Name"}
        cbo.DataSource = New List(Of CodeItem) From {New CodeItem With {.Cd = 10, .Name = "a"}, New CodeItem With {.Cd = 20, .Name = "b"}}
        Using form As Form = ShowForm(txt, rdoLeft, rdoRight, cbo)
            ' The value is set only after the form is shown, once the combo box's list binding is
            ' in place.
            cbo.SelectedValue = 10
            Dim checker As New ModifiedCheckControls()
            checker.Items.Add(txt)
            checker.Items.Add(rdoLeft)
            checker.Items.Add(rdoRight)
            checker.Items.Add(cbo)
            ' The current values become the baseline. Each following change counts as modified,
            ' and putting the value back counts as unchanged.
            checker.SetOriginalValue()
            Assert.False(checker.IsOriginalValueChanged)

            txt.Text = "abd"
            Assert.True(checker.IsOriginalValueChanged)
            txt.Text = "abc"
            Assert.False(checker.IsOriginalValueChanged)

            ' Checking rdoRight unchecks rdoLeft in the same container, so both radio buttons
            ' differ from the baseline until rdoLeft is checked again.
            rdoRight.Checked = True
            Assert.True(checker.IsOriginalValueChanged)
            rdoLeft.Checked = True
            Assert.False(checker.IsOriginalValueChanged)

            cbo.SelectedValue = 20
            Assert.True(checker.IsOriginalValueChanged)
            cbo.SelectedValue = 10
            Assert.False(checker.IsOriginalValueChanged)

            ' A new baseline takes the changed values as they are.
            txt.Text = "xyz"
            cbo.SelectedValue = 20
            checker.SetOriginalValue()
            Assert.False(checker.IsOriginalValueChanged)
            cbo.SelectedValue = 10
            Assert.True(checker.IsOriginalValueChanged)
        End Using
    End Sub

    <Fact>
    Public Sub MaxByteLengthCutsTypingPasteAndAssignAtTheLimit()
        ' The limit is 5 bytes. "あいう" would be 6, so "う" is dropped and 4 bytes remain. Then "x"
        ' makes 5 and "y" is refused.
        Dim txt As New TypingTextBox With {.MaxByteLength = 5}
        Using form As Form = ShowForm(txt)
            txt.Type("あいう")
            Assert.Equal("あい", txt.Text)
            txt.Type("xy")
            Assert.Equal("あいx", txt.Text)

            ' A paste in the middle keeps the text around it and cuts the pasted part.
            txt.Text = "ab"
            ' "ab" uses 2 bytes, which leaves 3 bytes, so only "か" (2 bytes) of the paste fits.
            ' The caret lands after the pasted part, at 2.
            txt.SelectionStart = 1
            txt.Paste("かきく")
            Assert.Equal("aかb", txt.Text)
            Assert.Equal(2, txt.SelectionStart)

            ' An assignment is cut too: full-width digits count 2 bytes each, so 8 bytes become
            ' "１２" at 4 bytes.
            txt.Text = "１２３４"
            Assert.Equal("１２", txt.Text)

            ' Zero turns the limit off, so the text can grow to 8 bytes.
            txt.MaxByteLength = 0
            txt.Type("えお")
            Assert.Equal("１２えお", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextControlOnlyWhenSet()
        Dim txt As New CsTextBox With {.IsEnterToNextControl = True}
        Dim rdo As New CsRadioButton With {.IsEnterToNextControl = True, .Checked = True}
        Dim cbo As New CsComboBox With {.IsEnterToNextControl = True}
        Dim chk As New CsCheckBox With {.IsEnterToNextControl = True}
        Dim plain As New CsTextBox
        Using form As Form = ShowForm(txt, rdo, cbo, chk, plain)
            Dim order As Control() = {txt, rdo, cbo, chk, plain}
            ' For the first four controls, which have the flag set, Enter must move focus to the
            ' next control by TabIndex.
            For i As Integer = 0 To 3
                order(i).Select()
                PressEnter(order(i))
                Assert.Same(order(i + 1), form.ActiveControl)
            Next

            ' Without the flag, or after it is turned off, Enter leaves focus where it was.
            PressEnter(plain)
            Assert.Same(plain, form.ActiveControl)
            txt.IsEnterToNextControl = False
            txt.Select()
            PressEnter(txt)
            Assert.Same(txt, form.ActiveControl)
        End Using
    End Sub
End Class
