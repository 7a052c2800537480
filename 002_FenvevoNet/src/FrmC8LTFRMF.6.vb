' Each of the four tax text boxes, two for the filer and two with the Spo suffix, passes its own
' current text to its Money2Double member whenever it loses focus.
Partial Public Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' เบี้ยประกันชีวิต ตน. 
    ''' </summary>
    Private Sub iTextTax1_handle() Handles ITextTax1.Leave
        ' This runs on every Leave, so the box is handled again even when its text has not
        ' changed.
        ITextTax1.Money2Double(ITextTax1.text) 
    End Sub

    ''' <summary>
    ''' เบี้ยประกันชีวิต คส. 
    ''' </summary>
    Private Sub iTextTax1Spo_handle() Handles ITextTax1Spo.Leave
        ITextTax1Spo.Money2Double(ITextTax1Spo.text) 
    End Sub

    ''' <summary>
    ''' ฝากร้าน(ตน.)
    ''' </summary>
    Private Sub iTextTax2_handle() Handles ITextTax2.Leave
        ITextTax2.Money2Double(ITextTax2.text)
    End Sub

    ''' <summary>
    ''' ฝากร้าน(คส.)
    ''' </summary>
    Private Sub iTextTax2Spo_handle() Handles ITextTax2Spo.Leave
        ITextTax2Spo.Money2Double(ITextTax2Spo.text)
    End Sub

End Class
