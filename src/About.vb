Public Class About

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        'Create a background color gradient
        MyBase.OnPaint(e)
        ' The gradient runs from CadetBlue at the top-right corner to White at the bottom-left,
        ' and it shows through the labels and icon with transparent backgrounds.
        Dim brush As New Drawing2D.LinearGradientBrush(New Drawing.Point(Me.ClientSize.Width, 0), New Drawing.Point(0, Me.ClientSize.Height), Color.CadetBlue, Color.White)
        e.Graphics.FillRectangle(brush, Me.ClientRectangle)
        brush.Dispose()
    End Sub


    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Retrieve and display the program's version number, then strip the last number.
        Dim index As Integer = Application.ProductVersion.LastIndexOfAny(".")
        ProgramVersion.Text = "Version " + Application.ProductVersion.Remove(index)
        'Add the company name to copyright label.
        ProgramCopyright.Text = My.Application.Info.Copyright + " " + Application.CompanyName
    End Sub

    Private Sub ProgramWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ProgramWebsite.LinkClicked
        'Open a browser window to the program's website.
        System.Diagnostics.Process.Start("http://www.galdavel.com/programs/csalert/")
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        'Close the form.
        Me.Close()
    End Sub

End Class
