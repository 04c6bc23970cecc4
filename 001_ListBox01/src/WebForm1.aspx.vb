Option Strict On
Option Explicit On 

Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class WebForm1
    Inherits System.Web.UI.Page

#Region " Web Form designer generated code "

	'This call is required by the Web Form Designer.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

	End Sub

	'NOTE: The following placeholder declaration is required by the Web Form Designer.
	'Do not delete or move it.
	Private designerPlaceholderDeclaration As System.Object

	Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Put user code to initialize the page here
	End Sub

	Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
		TextBox2.Text = "Ezeket választottad: "
		Dim x As Integer
		' Each selected entry is appended with a trailing separator, so picking A and B gives
		' "Ezeket választottad: A, B, ", and picking none leaves only the prefix.
		For x = 0 To ListBox2.Items.Count - 1
			If ListBox2.Items(x).Selected Then
				TextBox2.Text += ListBox2.Items(x).Text & ", "
			End If
		Next
	End Sub

	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		' Empty or repeated text is still added as a new entry.
		ListBox1.Items.Add(TextBox1.Text)
	End Sub

	Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
		TextBox1.Text = "Ezt választottad: " & ListBox1.SelectedItem.Text
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Dim torlendo As String
		torlendo = TextBox1.Text
		' Removes only the first entry matching the typed text; with no match nothing changes, yet
		' the next line still reports it as deleted.
		ListBox1.Items.Remove(torlendo)
		TextBox1.Text = "A törölt elem: " & torlendo
	End Sub

End Class
