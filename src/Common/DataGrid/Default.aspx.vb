' Shows an editable grid of people kept in a per-session DataTable. DataSource builds the table
' with two sample rows on first access and stores it in session state, so edits survive postbacks
' for that user only. BindGrid binds the table keyed by ID. The edit, update and cancel handlers,
' wired in InitializeComponent, change EditItemIndex and then rebind. Update also copies the
' edited cell controls into the matching row first.
Imports Telerik.WebControls
Namespace Common.DataGrid
Public Class DefaultVB
    Inherits Telerik.QuickStart.XhtmlPage

#Region " Web Form Designer Generated Code "

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        If Not Page.IsPostBack Then
            BindGrid()
        End If
    End Sub

    ''' <summary>
    ''' Creates the table lazily, then always returns the instance held in session state, so every
    ''' caller in the same session reads and writes one shared table.
    ''' </summary>
    Private ReadOnly Property DataSource() As DataTable
        Get
            If (Session("DataGridCS") Is Nothing) Then
                Dim data As New DataTable()

                data.Columns.Add("ID")
                data.Columns.Add("Title")
                data.Columns.Add("Name")
                ' Only Birthday gets an explicit type; the other columns are added without one, so
                ' DataTable gives them String and the sample numbers are stored as text.
                data.Columns.Add("Birthday", GetType(DateTime))
                data.Columns.Add("WorkedYears")

                data.Rows.Add(New Object() {1, "Mr.", "John Smith", New DateTime(1960, 10, 10), "3"})
                data.Rows.Add(New Object() {2, "Mrs.", "Jane Brown", New DateTime(1972, 12, 25), "2.5"})

                Session("DataGridCS") = data
            End If
            Return CType(Session("DataGridCS"), DataTable)
        End Get
    End Property

    Private Sub BindGrid()
        DataGrid1.DataSource = DataSource
        ' DataKeys then holds each row's ID by item index, which the update handler uses to find
        ' the row to change.
        DataGrid1.DataKeyField = "ID"
        DataGrid1.DataBind()
    End Sub

    ''' <summary>
    ''' InitializeComponent attaches the Edit, Update and Cancel handlers here, before base
    ''' initialization, so grid commands raised on later postbacks reach them.
    ''' </summary>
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
        AddHandler DataGrid1.EditCommand, AddressOf DataGrid1_EditCommand
        AddHandler DataGrid1.UpdateCommand, AddressOf DataGrid1_UpdateCommand
        AddHandler DataGrid1.CancelCommand, AddressOf DataGrid1_CancelCommand
    End Sub

    Private Sub DataGrid1_EditCommand(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs)
        ' Setting the index alone does not change the rendering; the rebind makes the grid draw
        ' that item with its edit controls. For example, Edit on the second row sets index 1.
        DataGrid1.EditItemIndex = e.Item.ItemIndex
        Me.BindGrid()
    End Sub

    Private Sub DataGrid1_UpdateCommand(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs)
        ' These IDs must match the controls in the grid's edit template, or FindControl returns
        ' Nothing.
        Dim workedYears As Telerik.WebControls.RadNumericTextBox = CType(e.Item.FindControl("workedYears"), Telerik.WebControls.RadNumericTextBox)
        Dim title As Telerik.WebControls.RadMaskedTextBox = CType(e.Item.FindControl("titleTextBox"), Telerik.WebControls.RadMaskedTextBox)
        Dim name As Telerik.WebControls.RadTextBox = CType(e.Item.FindControl("nameTextBox"), Telerik.WebControls.RadTextBox)
        Dim birthday As Telerik.WebControls.RadDateInput = CType(e.Item.FindControl("birthdayPicker"), Telerik.WebControls.RadDateInput)

        ' Builds a filter from the row's key; editing the second sample row gives DataKeys(1) = 2
        ' and the filter "ID=2", which selects the Jane Brown row.
        Dim selectRows() As DataRow = DataSource.Select("ID=" + DataGrid1.DataKeys(e.Item.ItemIndex))

        If Not selectRows Is Nothing And selectRows.Length > 0 Then
            selectRows(0)("WorkedYears") = workedYears.Value
            selectRows(0)("Title") = title.TextWithLiterals
            selectRows(0)("Name") = name.Text
            selectRows(0)("Birthday") = birthday.SelectedDate
            ' Edit mode is left only when a row was found; if none matched, the row stays in edit
            ' mode.
            DataGrid1.EditItemIndex = -1
            Me.BindGrid()
        End If
    End Sub

    Private Sub DataGrid1_CancelCommand(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridCommandEventArgs)
        DataGrid1.EditItemIndex = -1
        Me.BindGrid()
    End Sub

    Protected WithEvents DataGrid1 As System.Web.UI.WebControls.DataGrid

    Private Sub DataGrid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.SelectedIndexChanged

    End Sub

End Class
End Namespace
