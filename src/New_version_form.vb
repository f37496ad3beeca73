''' <summary>
''' A small window that tells that a newer version is published; LAB_2 shows that version.
''' </summary>
Public Class New_version_form
    Inherits System.Windows.Forms.Form

    Friend WithEvents LAB_1 As New Label With {.Text = "A new version of Histogram is available:", .AutoSize = True, .Location = New Point(12, 12)}
    Friend WithEvents LAB_2 As New Label With {.Text = "", .AutoSize = True, .Location = New Point(12, 36)}

    Sub New()
        Me.Text = "New version"
        Me.ClientSize = New Size(260, 70)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Controls.Add(LAB_1)
        Me.Controls.Add(LAB_2)
    End Sub
End Class
