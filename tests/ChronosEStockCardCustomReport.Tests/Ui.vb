Imports System.Reflection
Imports DevExpress.XtraPrinting

''' <summary>Drives the window the way the host and the user do.</summary>
Public Module Ui
    ''' <summary>The window as the host opens it, shown.</summary>
    Public Function Open(ByVal company As Integer) As XtraFrmMain
        Dim form As New XtraFrmMain(g_sqlConnString, company, "tester", "Test Person", 2)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Function Node(ByVal form As XtraFrmMain, ByVal title As String) As TreeNode
        Return form.tvReport.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = title)
    End Function

    ''' <summary>Enter on the selected node.</summary>
    Public Sub Pick(ByVal form As XtraFrmMain, ByVal title As String)
        form.tvReport.SelectedNode = Node(form, title)
        GetType(XtraFrmMain).GetMethod("tvReport_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.tvReport, New KeyEventArgs(Keys.Enter)})
    End Sub

    Public Sub Click(ByVal form As XtraFrmMain, ByVal title As String)
        Dim n As TreeNode = Node(form, title)
        GetType(XtraFrmMain).GetMethod("tvReport_NodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.tvReport, New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>Find, with any message box closed; gives the box's caption and text, or Nothing.</summary>
    Public Function Find(ByVal form As XtraFrmMain) As String
        Dim box As String = MessageBoxes.Shown(Sub() form.cmdFind.PerformClick())
        Application.DoEvents()
        Return box
    End Function

    Public Function Viewer(ByVal form As XtraFrmMain) As XtraUserCtrlReportViewer
        Return form.XtraTabControlMain.SelectedTabPage.Controls.OfType(Of XtraUserCtrlReportViewer).Single()
    End Function

    Public Function Texts(ByVal viewer As XtraUserCtrlReportViewer) As List(Of String)
        Return viewer.PrintControl.PrintingSystem.Pages.SelectMany(Function(p) p.Bricks).Select(Function(b) b.Text).ToList()
    End Function

    ''' <summary>The texts printed to the right of a caption, on its line.</summary>
    Public Function LineAfter(ByVal viewer As XtraUserCtrlReportViewer, ByVal caption As String) As String()
        Dim page As Page = viewer.PrintControl.PrintingSystem.Pages.First(Function(p) p.Bricks.Any(Function(b) b.Text = caption))
        Dim label As Brick = page.Bricks.First(Function(b) b.Text = caption)
        Return page.Bricks.Where(Function(b) b.Rect.Y = label.Rect.Y AndAlso b.Rect.X > label.Rect.X).OrderBy(Function(b) b.Rect.X).Select(Function(b) b.Text).ToArray()
    End Function
End Module
