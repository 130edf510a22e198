''' <summary>
''' Messages to the user.
''' </summary>
Public Module Clas_Mensagens

    ''' <summary>A please-wait window, shown while a form gets ready.</summary>
    Public Class Frm_Aguarde
        Inherits Form

        Public Sub New(Message As String)
            Name = "Frm_Aguarde"
            Text = Clas_Main.Default_MessageBox_System
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            ClientSize = New Size(320, 60)
            ' The label fills the fixed 320 by 60 client area, so the message is centred both
            ' ways; a longer message wraps or is cut, never resizing the window.
            Controls.Add(New Label With {.Text = Message, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Name = "Lbl_Message"})
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            ' Refresh repaints the window and its label at once, so the message shows even while
            ' the caller keeps the thread busy preparing the form.
            Refresh()
        End Sub
    End Class

End Module
