#Region "Option Statements"

Option Explicit On
Option Strict On
Option Infer Off

#End Region


''' <summary>
''' A splash screen
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class frmSplash

	Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		If My.Application.Info.Title <> "" Then
			ApplicationTitle.Text = My.Application.Info.Title
		Else
			ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
		End If
		' The designer text of Version serves as the format string, and its placeholders are
		' filled with the major and minor version numbers.
		Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
		Copyright.Text = My.Application.Info.Copyright
	End Sub

End Class
