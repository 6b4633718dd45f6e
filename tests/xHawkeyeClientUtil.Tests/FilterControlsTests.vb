Imports System.Linq
Imports Xunit
Imports xHawkeyeClientUtil

''' <summary>
''' clsUtil builds a report's filter panel from the menu's text description and reads the query back from it.
''' </summary>
Public Class FilterControlsTests

    Private Shared Function Build(ByVal sFilter As String, Optional ByVal dr As DataRow = Nothing) As Panel
        Dim frm As New Form()
        Dim pnl As New Panel With {.Dock = DockStyle.Fill}
        frm.Controls.Add(pnl)
        Call New clsUtil().CreateControls(pnl, sFilter, 5, dr)
        frm.Show()
        Return pnl
    End Function

    <Fact>
    Public Sub DescriptionBecomesControlsAndTheirQuery()
        Dim pnl As Panel = Build("From<<TEXTBOX|FromDate|From Date|||20240102>>~<<CHECKBOX|All|All Clients|||Y>>" &
                                 "<<COMBOBOX|Seg|Segment|||F|Cash^C,FNO^F>>~<<RADIO|Side|Side|||S|Buy^B,Sell^S>>" &
                                 "<<BUTTON|Go|Show>><<LABEL|Proc|Proc|||[usp_Posn]>><<TEXTBOX|Hidden|H||N|x>>")
        Try
            Assert.Equal("From", pnl.Controls("lblFrom").Text)
            Assert.Equal("20240102", DirectCast(pnl.Controls("txtFromDate"), TextBox).Text)
            Assert.True(DirectCast(pnl.Controls("chkAll"), CheckBox).Checked)
            Assert.Equal("All Clients", pnl.Controls("chkAll").Text)
            Dim cbo As ComboBox = DirectCast(pnl.Controls("cboSeg"), ComboBox)
            Assert.Equal(2, cbo.Items.Count)
            Assert.Equal("FNO", cbo.Text)
            Dim rads = pnl.Controls.OfType(Of RadioButton)().ToList()
            Assert.Equal({"Buy", "Sell"}, rads.Select(Function(r) r.Text).ToArray())
            Assert.True(rads(1).Checked)
            Assert.Equal("Show", pnl.Controls("btnGo").Text)
            Assert.False(pnl.Controls("txtHidden").Visible)
            ' Controls run left to right without overlapping.
            Dim lefts = pnl.Controls.Cast(Of Control)().Select(Function(c) c.Left).ToArray()
            Assert.Equal(lefts.OrderBy(Function(l) l).ToArray(), lefts)

            Assert.Equal("FromDate|20240102~All|Y~Seg|F~Side|S~Proc|[usp_Posn]", New clsUtil().getQry(pnl))
        Finally
            pnl.FindForm().Close()
        End Try
    End Sub

    <Fact>
    Public Sub ComboWithoutDefaultStillListsItsOptionsAndLaterControlsFollow()
        Dim pnl As Panel = Build("<<COMBOBOX|Seg|Segment||||Cash^C,FNO^F>><<TEXTBOX|Client|Client>>")
        Try
            Dim cbo As ComboBox = DirectCast(pnl.Controls("cboSeg"), ComboBox)
            Assert.Equal(2, cbo.Items.Count)
            Assert.Equal(0, cbo.SelectedIndex)
            Assert.NotNull(pnl.Controls("txtClient"))
        Finally
            pnl.FindForm().Close()
        End Try
    End Sub

    <Fact>
    Public Sub ComboAndRadioWithoutOptionsLetLaterControlsFollow()
        Dim pnl As Panel = Build("<<COMBOBOX|Seg|Segment|||F>><<RADIO|Side|Side>><<TEXTBOX|Client|Client>>")
        Try
            Assert.Equal("F", pnl.Controls("cboSeg").Text)
            Assert.NotNull(pnl.Controls("txtClient"))
        Finally
            pnl.FindForm().Close()
        End Try
    End Sub

    <Fact>
    Public Sub TwoRadioFieldsOnOnePanelEachKeepTheirChoice()
        Dim pnl As Panel = Build("<<RADIO|Side|Side|||S|Buy^B,Sell^S>><<RADIO|Type|Type|||L|Limit^L,Market^M>>")
        Try
            Assert.Equal("Side|S~Type|L", New clsUtil().getQry(pnl))
            pnl.Controls.OfType(Of RadioButton)().First(Function(r) r.Text = "Buy").PerformClick()
            Assert.Equal("Side|B~Type|L", New clsUtil().getQry(pnl))
        Finally
            pnl.FindForm().Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckBoxTakesItsTickFromTheRow()
        Dim dt As New DataTable()
        dt.Columns.Add("chkAll")
        Dim pnl As Panel = Build("<<CHECKBOX|All|All Clients>>", dt.Rows.Add("Y"))
        Try
            Assert.True(DirectCast(pnl.Controls("chkAll"), CheckBox).Checked)
        Finally
            pnl.FindForm().Close()
        End Try
    End Sub

    <Fact>
    Public Sub RowQueryNamesEveryColumn()
        Dim dt As New DataTable()
        dt.Columns.Add("Client")
        dt.Columns.Add("Qty", GetType(Integer))
        Assert.Equal("Client|C1~Qty|10~", New clsUtil().getQry(dt.Rows.Add("C1", 10)))
    End Sub

    <Fact>
    Public Sub GeneratedButtonRaisesButtonClick()
        Dim frm As New Form()
        Dim pnl As New Panel()
        frm.Controls.Add(pnl)
        Dim util As New clsUtil()
        Dim clicked As Object = Nothing
        AddHandler util.ButtonClick, Sub(s, e) clicked = s
        util.CreateControls(pnl, "<<BUTTON|Go|Show>>", 5, Nothing)
        frm.Show()
        Try
            DirectCast(pnl.Controls("btnGo"), Button).PerformClick()
            Assert.Same(pnl.Controls("btnGo"), clicked)
        Finally
            frm.Close()
        End Try
    End Sub
End Class
