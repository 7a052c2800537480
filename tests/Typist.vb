Imports System.Reflection

''' <summary>Types into a control the way a keyboard does: key press, insert when let through, key up.</summary>
Module Typist
    Private Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As Type = target.GetType()
        While m Is Nothing
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing)
            t = t.BaseType
        End While
        m.Invoke(target, New Object() {e})
    End Sub

    Public Sub TypeText(ByVal box As Control, ByVal text As String)
        For Each ch As Char In text
            Dim press As New KeyPressEventArgs(ch)
            Raise(box, "OnKeyPress", press)
            If press.KeyChar <> ChrW(0) Then
                Dim tb = TryCast(box, TextBox)
                If tb IsNot Nothing Then
                    tb.SelectedText = press.KeyChar
                Else
                    Dim cb = CType(box, ComboBox)
                    cb.Text &= press.KeyChar
                    cb.SelectionStart = cb.Text.Length
                End If
            End If
            Dim code As Keys = If(Char.IsDigit(ch), CType(AscW(ch), Keys), If(ch = "."c, Keys.OemPeriod, Keys.None))
            Raise(box, "OnKeyUp", New KeyEventArgs(code))
        Next
    End Sub

    ''' <summary>Enters the box, types text and leaves it, as a user filling one field.</summary>
    Public Sub Fill(ByVal box As Control, ByVal text As String)
        Enter(box)
        TypeText(box, text)
        Leave(box)
    End Sub

    Public Sub Enter(ByVal box As Control)
        Raise(box, "OnGotFocus", EventArgs.Empty)
    End Sub

    Public Sub Leave(ByVal box As Control)
        Raise(box, "OnLostFocus", EventArgs.Empty)
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    ''' <summary>Presses a button as a mouse does: the button down, then the click.</summary>
    Public Sub Press(ByVal button As Control)
        Raise(button, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Click(button)
    End Sub

    Public Sub Click(ByVal box As Control)
        Raise(box, "OnClick", EventArgs.Empty)
        Raise(box, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub
End Module
