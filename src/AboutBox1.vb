' An About dialog that fills its labels from the assembly info and resources when it loads. Each
' link label, on a left click, stores a target address in _uri and closes the dialog with OK. The
' caller can then read Link to open that address. Link stays Nothing until a link is clicked, and
' clicks with other mouse buttons change nothing.
Imports System.Reflection
Imports System.Globalization

Public NotInheritable Class AboutBox1
	''' <summary>
	''' Set only by the link handlers below, just before the dialog closes.
	''' </summary>
	Dim _uri As String
	Public ReadOnly Property Link() As String
		Get
			Return _uri
		End Get
	End Property

	Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
		' An empty Title falls back to the assembly name without its extension.
		If My.Application.Info.Title <> "" Then
			applicationTitle = My.Application.Info.Title
		Else
			applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
		End If
		Me.Text = String.Format(CultureInfo.InvariantCulture, "About {0}", applicationTitle)
		' Initialize all of the text displayed on the About Box.
		LabelProductName.Text = My.Application.Info.Title
		LabelVersion.Text = String.Format(CultureInfo.InvariantCulture, "Version {0}", My.Application.Info.Version.ToString)
		LabelCopyright.Text = My.Application.Info.Copyright
		LabelCompanyName.Text = "Author: John Sample"
		ContactLinkLabel.Text = My.Resources.ContactEmail
	End Sub

	Private Sub ContactLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ContactLinkLabel.LinkClicked
		If e.Button = Windows.Forms.MouseButtons.Left Then
			' The title is appended as is, so a title of "My App" gives "?subject=My App".
			_uri = "mailto:" & My.Resources.ContactEmail & "?subject=" & My.Application.Info.Title
			' Setting DialogResult on a modal form closes it.
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		End If
	End Sub
	Private Sub SSOnlineLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SSOnlineLinkLabel.LinkClicked
		If e.Button = Windows.Forms.MouseButtons.Left Then
			_uri = My.Resources.ApplicationUrl
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		End If
	End Sub

	Private Sub VisitAMLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VisitAMLinkLabel.LinkClicked
		If e.Button = Windows.Forms.MouseButtons.Left Then
			_uri = My.Resources.ArmenianGenocideUrl
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		End If
	End Sub

	Private Sub VisitMSLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles VisitMSLinkLabel.LinkClicked
		If e.Button = Windows.Forms.MouseButtons.Left Then
			' This address comes from the label's Tag, not from the resources.
			_uri = CStr(VisitMSLinkLabel.Tag)
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
		End If
	End Sub
End Class
