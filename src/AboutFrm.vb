Public Class AboutFrm

    ''' <summary>
    ''' The designer leaves RegisterButton hidden; this handler is what shows it.
    ''' </summary>
    Private Sub AboutFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the Version Label to the Correct Version Number and Build Number
        VersionLabel.Text = "Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build.ToString

        ' Name the Registered User and Display the Address and Email
        UserLabel.Text = DataStore.Cache.uv()
        ' The two parts are joined with ", " even when either is empty.
        AddressLabel.Text = DataStore.Cache.av() & ", " & DataStore.Cache.aw()
        EmailLabel.Text = DataStore.Cache.ax()

        ' Show the Invisible Register Button
        RegisterButton.Visible = True

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        ' Fade Out The Form Set the Dialog Result to OK and End the Form
        Dim X As Integer = 100
        ' Steps opacity from 1.0 down to 0.0 in tenths: eleven frames of 50 ms, about 0.55 s in
        ' all.
        Do
            Me.Opacity = X / 100
            System.Threading.Thread.Sleep(50)
            ' Lets the window repaint at each opacity; without it the thread would block and the
            ' form would simply vanish. Queued input is also handled here.
            Application.DoEvents()
            X = X - 10
        Loop While X >= 0
        Me.Close()
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub RegisterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click

        ' Open the Registration Page in the Default Browser
        System.Diagnostics.Process.Start("http://www.google.com")

    End Sub

    Private Sub WebLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebLinkLabel.LinkClicked

        ' Open the Home Page in the Default Browser
        System.Diagnostics.Process.Start("http://www.sourceforge.net")

    End Sub

End Class
