Public Class WebForm1
    Inherits System.Web.UI.Page

    ' Prices in forints: the three models of RadioButtonList1, then the extras of CheckBox1-CheckBox3.
    Private Const a As Integer = 30000, b As Integer = 45000, c As Integer = 60000
    Private Const taviranyito As Integer = 3000, vekker As Integer = 2000, felirat As Integer = 1000

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' VB converts True to -1, so each subtraction adds the price of a selected item. An empty
        ' or non-numeric quantity, which CDbl can't convert, gets a message in place of the total.
        If Not IsNumeric(TextBox1.Text) Then
            Label1.Text = "Hibás darabszám"
            Label2.Visible = False
            Exit Sub
        End If
        Label1.Text = CStr((-RadioButtonList1.Items(0).Selected * a - RadioButtonList1.Items(1).Selected * b - RadioButtonList1.Items(2).Selected * c - CheckBox1.Checked * taviranyito - CheckBox2.Checked * vekker - CheckBox3.Checked * felirat) * CDbl(TextBox1.Text))
        Label2.Visible = True
    End Sub
End Class
