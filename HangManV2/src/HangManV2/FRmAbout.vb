' Fills an about box on load with the assembly version, company and description from the
' application info, centers the version and company labels horizontally, opens the project page
' from a link label and closes the form on the button.
Namespace HangManV2
Public Class FRmAbout

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.codeplex.com/hangman/")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub


    Private Sub FRmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lblversion.Text = "Version:" & My.Application.Info.Version.Major & "." _
                                    & My.Application.Info.Version.Minor & "." _
                                    & My.Application.Info.Version.Build & "." _
                                    & My.Application.Info.Version.Revision

        Me.lblcompany.Text = "Company:" & My.Application.Info.CompanyName
        centerCtl(Me.lblversion)
        centerCtl(Me.lblcompany)
        Me.txtdescription.Text = Me.txtdescription.Text & My.Application.Info.Description
    End Sub

    Sub centerCtl(ByVal c As Control)
        ' Centers against the form's outer width and keeps Y unchanged; for example, a 400-wide
        ' form and a 100-wide label give x = 200 - 50 = 150.
        c.Location = New Point(CInt(Me.Width / 2 - c.Width / 2), c.Location.Y)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
