''' <summary>
''' An About dialog that shows the running assembly's version when it loads and opens fixed web
''' pages in the default browser when its labels or update button are clicked. Every handler uses On
''' Error Resume Next, so errors are skipped and never reach the user.
''' </summary>
Public Class About

  Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    On Error Resume Next
    lblProductVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
  End Sub

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    On Error Resume Next
    Me.Close()
  End Sub

  Private Sub lblSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSupport.Click
    On Error Resume Next
    ' Process.Start opens the link in the default browser. Any failure, such as no browser being
    ' registered, is silently ignored.
    System.Diagnostics.Process.Start("http://www.helpcentre.example")
  End Sub

  Private Sub lblWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.Click
    On Error Resume Next
    System.Diagnostics.Process.Start("http://www.elvonex.com")
  End Sub

  ''' <summary>
  ''' Only opens a fixed update page; nothing here compares the running version with a newer one.
  ''' </summary>
  Private Sub cmdCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckForUpdates.Click
    On Error Resume Next
    System.Diagnostics.Process.Start("http://www.elvonex.com/support/updates/webpalettepro.php")
  End Sub
End Class
