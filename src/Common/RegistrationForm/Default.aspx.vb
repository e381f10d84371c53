' Collects a registration from input controls and appends each submission as a row of a
' per-session table shown in DataGrid1. DataSource creates an empty eight-column table under one
' session key on first access. BindGrid binds it on the first request and again after each Button1
' click has added a row. Rows therefore accumulate for the life of the session.
Imports Telerik.WebControls
Namespace Common.RegistrationForm
Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

#Region " Web Form Designer Generated Code "

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        If Not Page.IsPostBack Then
            ' Binds only on the first request; on postbacks the grid keeps its rows from view
            ' state until Button1 adds a row and rebinds.
            Me.BindGrid()
        End If
    End Sub

    Private ReadOnly Property DataSource() As DataTable
        Get
            If (Session("DataSourceCS") Is Nothing) Then
                Dim myTable As New DataTable()
                ' No column is given a type, so every column holds strings, including the date and
                ' year counts.
                myTable.Columns.Add("Title")
                myTable.Columns.Add("Full Name")
                myTable.Columns.Add("Date Of Birth")
                myTable.Columns.Add("Employment Years")
                myTable.Columns.Add("Phone")
                myTable.Columns.Add("Social Security")
                myTable.Columns.Add("Zip")
                myTable.Columns.Add("Address")

                ' Stored once per session, so later calls and postbacks append to the same table.
                Session("DataSourceCS") = myTable
            End If
            Return CType(Session("DataSourceCS"), DataTable)
        End Get
    End Property

    Private Sub BindGrid()
        DataGrid1.DataSource = DataSource
        DataGrid1.DataBind()
    End Sub

    Protected Overrides Sub OnInit(ByVal e As EventArgs)
        '
        'CODEGEN: This call is required by the ASP.NET Web Form Designer.
        '
        InitializeComponent()
        MyBase.OnInit(e)
    End Sub

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    Private Sub InitializeComponent()

    End Sub

    Protected Radmaskedtextbox2 As Telerik.WebControls.RadMaskedTextBox
    Protected Radmaskedtextbox3 As Telerik.WebControls.RadMaskedTextBox
    Protected Radmaskedtextbox4 As Telerik.WebControls.RadMaskedTextBox
    Protected DataGrid1 As System.Web.UI.WebControls.DataGrid
    Protected FirstName As Telerik.WebControls.RadTextBox
    Protected BirthDate As Telerik.WebControls.RadDateInput
    Protected SSN As Telerik.WebControls.RadMaskedTextBox
    Protected Radmaskedtextbox300 As Telerik.WebControls.RadMaskedTextBox
    Protected RadTextBox2 As Telerik.WebControls.RadTextBox
    Protected Title As Telerik.WebControls.RadMaskedTextBox
    Protected Radtextbox1 As Telerik.WebControls.RadTextBox
    Protected EmplYears As Telerik.WebControls.RadNumericTextBox
    Protected ZipCode As Telerik.WebControls.RadMaskedTextBox
    Protected Address As Telerik.WebControls.RadTextBox

    Protected WithEvents Button1 As System.Web.UI.WebControls.Button
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Values are positional and must follow the column order above: Radtextbox1 fills Full
        ' Name, Radmaskedtextbox4 fills Phone, and the birth date is turned into text before
        ' storing.
        DataSource.Rows.Add(New Object() {Title.Text, Radtextbox1.Text, BirthDate.SelectedDate.ToString(), EmplYears.Text, Radmaskedtextbox4.Text, SSN.Text, ZipCode.Text, Address.Text})
        BindGrid()
    End Sub

    Protected RadMaskedTextBox1 As Telerik.WebControls.RadMaskedTextBox
End Class
End Namespace
