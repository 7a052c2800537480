' Connects leave and text-change events of several input boxes to routines of this form: some
' routines get no arguments, while two boxes share ChkHouse and pass their sender through.
Partial Public Class FrmCalTax90
    Inherits System.Windows.Forms.Form

    Private Sub txtInputFloodDonate_TextChanged(sender As Object, e As EventArgs) Handles txtInputFloodDonate.TextChanged

    End Sub

    Private Sub ITextCalBld_LeaveHandler(sender As Object, e As EventArgs) Handles ITextCalBld.Leave
        ChkHouse(sender, e)
    End Sub

    Private Sub ITextDonate_LeaveHandler(sender As Object, e As EventArgs) Handles ITextDonate.Leave
        ITextDonate_Leave()
    End Sub

    ''' <summary>
    ''' Runs the leave routine on every text change as well as on leave, so ITextCurrency8 updates
    ''' with each edit.
    ''' </summary>
    Private Sub ITextCurrency8_TextChangedHandler(sender As Object, e As EventArgs) Handles ITextCurrency8.TextChanged
        ITextCurrency8_Leave()
    End Sub

    Private Sub ITextCurrency8_LeaveHandler(sender As Object, e As EventArgs) Handles ITextCurrency8.Leave
        ITextCurrency8_Leave()
    End Sub

    ''' <summary>
    ''' Passes sender and event args through unchanged, as ITextCalBld's handler does.
    ''' </summary>
    Private Sub ITextCalBldSpo_LeaveHandler(sender As Object, e As EventArgs) Handles ITextCalBldSpo.Leave
        ChkHouse(sender, e)
    End Sub

    Private Sub IText9394_LeaveHandler(sender As Object, e As EventArgs) Handles IText9394.Leave
        IText9394_Leave()
    End Sub

End Class
