Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test builds its own dialog over the same two enzymes, so list indexes are fixed: index 0 is
''' always a prompt line, and the insert lists gain one extra line for BamHI's second site.
''' </summary>
Public Class SitesTests
    ' EcoRI cuts once at zero-based 41; BamHI twice, at 99 and 249.
    Private Function Shown(ByVal Insert As Boolean) As Sites
        Dim REs As New Collection
        For Each e As Object() In {New Object() {"EcoRI", New Integer() {41}}, New Object() {"BamHI", New Integer() {99, 249}}}
            Dim re1 As New Form1.resite
            re1.theNames = e(0)
            re1.Places = e(1)
            ' Place takes the first site; vector lists show only this one, which is why BamHI
            ' appears there at 100bps and never at 250bps.
            re1.Place = re1.Places(0)
            REs.Add(re1)
        Next
        Dim dlg As New Sites(REs, "Pick sites", Insert)
        ' Show rather than ShowDialog returns at once, so the test can set selections and click
        ' buttons on a live form.
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub PickVectorSites()
        Dim dlg As Sites = Shown(False)
        Assert.Equal("Pick sites", dlg.Text)
        ' Vector index 2 is BamHI at zero-based 99, shown 1-based as 100bps.
        dlg.cbo5.SelectedIndex = 2
        dlg.OK_Button.PerformClick()
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        ' No 3' site picked: the 5' site serves both ends.
        Assert.Equal({"BamHI          (100bps)", "BamHI          (100bps)"}, dlg.RESites)
    End Sub

    <Fact>
    Public Sub PickInsertSites()
        Dim dlg As Sites = Shown(True)
        ' Insert index 3 is BamHI's second site, 249 plus 1; index 1 below is EcoRI at 42bps, and
        ' RESites lists the 5' pick first.
        dlg.cbo3.SelectedIndex = 3
        dlg.cbo5.SelectedIndex = 1
        dlg.OK_Button.PerformClick()
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        Assert.Equal({"EcoRI          (42bps)", "BamHI          (250bps)"}, dlg.RESites)
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub CancelClosesWithCancel(ByVal Insert As Boolean)
        Dim dlg As Sites = Shown(Insert)
        dlg.cbo5.SelectedIndex = 1
        dlg.Cancel_Button.PerformClick()
        Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
        Assert.False(dlg.Visible)
    End Sub

    <Fact>
    Public Sub VectorOkFollowsThe5PrimeSite()
        Using dlg As Sites = Shown(False)
            ' In vector mode a 3' pick alone leaves OK disabled, and reselecting the prompt at
            ' index 0 disables it again.
            dlg.cbo3.SelectedIndex = 1
            Assert.False(dlg.OK_Button.Enabled)
            dlg.cbo5.SelectedIndex = 1
            Assert.True(dlg.OK_Button.Enabled)
            dlg.cbo5.SelectedIndex = 0
            Assert.False(dlg.OK_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub InsertOkNeedsBothSites()
        Using dlg As Sites = Shown(True)
            ' In insert mode OK stays disabled until both lists hold a non-prompt pick, and
            ' clearing either one disables it.
            dlg.cbo5.SelectedIndex = 1
            Assert.False(dlg.OK_Button.Enabled)
            dlg.cbo3.SelectedIndex = 2
            Assert.True(dlg.OK_Button.Enabled)
            dlg.cbo5.SelectedIndex = 0
            Assert.False(dlg.OK_Button.Enabled)
            dlg.cbo5.SelectedIndex = 1
            Assert.True(dlg.OK_Button.Enabled)
            dlg.cbo3.SelectedIndex = 0
            Assert.False(dlg.OK_Button.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ListLinesReadAsBuilt()
        Using vector As Sites = Shown(False), insert As Sites = Shown(True)
            ' Each line pads the name and gives the 1-based position; vector lists hold one line
            ' per enzyme and insert lists one per site.
            Assert.Equal({" Select an enzyme", "EcoRI          (42bps)", "BamHI          (100bps)"}, vector.cbo5.Items.Cast(Of String)())
            Assert.Equal(vector.cbo5.Items.Cast(Of String)(), vector.cbo3.Items.Cast(Of String)())
            Assert.Equal({" Select a restriction enzyme site", "EcoRI          (42bps)", "BamHI          (100bps)", "BamHI          (250bps)"}, insert.cbo3.Items.Cast(Of String)())
            Assert.Equal(insert.cbo3.Items.Cast(Of String)(), insert.cbo5.Items.Cast(Of String)())
            Assert.Equal("Select the 5' and 3' restriction enzymne sites", insert.Label3.Text)
        End Using
    End Sub
End Class
