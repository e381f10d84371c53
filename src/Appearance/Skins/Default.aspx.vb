Imports Telerik.WebControls
Imports System.IO
Imports System.IO.Directory
Imports System.Web.UI.WebControls

Namespace Appearance.Skins
Partial Class DefaultVB
	Inherits Telerik.QuickStart.XhtmlPage

	Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Put user code to initialize the page here
		If Not Page.IsPostBack Then
            Dim skinItem As ListItem
            Dim dir As DirectoryInfo
            Dim dirs As ArrayList
            Dim skinsDir As DirectoryInfo
            Dim skinsPath As String = Server.MapPath(RadTextBox1.SkinsPath)
            skinsDir = New DirectoryInfo(skinsPath)
            dirs = New ArrayList()
            For Each dir In skinsDir.GetDirectories()
                dirs.Add(dir)
            Next
            RadioButtonList1.DataSource = dirs
            RadioButtonList1.DataBind()
            ' RadTextBox1.Skin must match the name of a folder under SkinsPath. Otherwise
            ' FindByValue returns Nothing and the next line throws.
            skinItem = RadioButtonList1.Items.FindByValue(RadTextBox1.Skin)
            skinItem.Selected = True
        End If

	End Sub

	Protected Overrides Sub OnInit(ByVal e As EventArgs)
		'
		'CODEGEN: This call is required by the ASP.NET Web Form Designer.
		'
		InitializeComponent()
		MyBase.OnInit(e)
	End Sub

	'NOTE: The following procedure is required by the Web Form Designer
	'DO NOT MODIFY it using the code editor.
	Private Sub InitializeComponent()
    End Sub 'InitializeComponent

    Private Sub RadioButtonList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonList1.SelectedIndexChanged
        Dim skin As String
        skin = RadioButtonList1.Items(RadioButtonList1.SelectedIndex).Value
        RadTextBox1.Skin = skin
        'Change the skin of the other inputs used in this demo
        RadNumericTextBox1.Skin = skin
        RadMaskedTextBox1.Skin = skin
        RadDateInput1.Skin = skin
    End Sub

    Private Sub Page_PreRender(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        Dim litem As ListItem
        For Each litem In RadioButtonList1.Items
            ' This runs on every request, so each folder needs a thumbnails/<name>.gif beside the
            ' page. The onclick passes image clicks to the parent, so clicking the picture selects
            ' its radio button.
            litem.Text = String.Format("<span style='text-align:center;'> {0}<br /><img src='thumbnails/{0}.gif' alt='thumbnail' onclick='this.parentNode.click();'/></span>", litem.Value)
        Next
    End Sub
End Class
End Namespace
