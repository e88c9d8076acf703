' Prints purchase-order slips from the shared table gdtbTable as an ActiveReports report, grouped
' by store, supplier, date and slip number, with each slip starting on a new page. FetchData
' supplies one row per call and advances the shared row index gintRow. Outside debug mode it ends
' the run when the supplier changes, so one run covers one supplier. Detail_Format numbers the
' lines within a slip and forces a page break once a page holds a set number of rows. The slip
' header and footer AfterPrint handlers reset those two counters, and DataInitialize sets up
' groups, page counters, column visibility and the sender block from global settings before any
' row is fetched.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports MT0204.modMT0204
Public Class rptHacyuFish
    Inherits ActiveReport

    ''' <summary>
    ''' Rows per page before a forced break: the system info value mintHADENGYO plus one. It is read
    ''' when the report is constructed, so the system info must already be loaded before New runs.
    ''' Example: a value of 10 gives 11.
    ''' </summary>
    Dim mintMaxLine As Integer = gFrmプリント範囲.gudtSystmInfo.mintHADENGYO + 1
    ''' <summary>
    ''' Detail rows printed on the current page of the current slip. It is reset after a forced
    ''' break and each time the slip header prints.
    ''' </summary>
    Dim mintLineCnt As Integer = 0
    ''' <summary>
    ''' Running line number within the current slip, shown in txtLINE. It is reset when the slip
    ''' footer prints.
    ''' </summary>
    Dim mintLineGyo As Integer = 0
    ''' <summary>
    ''' Supplier code of the last accepted row. The value -1 means no row has been fetched yet, so
    ''' the first row never counts as a supplier change.
    ''' </summary>
    Dim mintOldSIIRE As Integer = -1

    Public Sub New()
        MyBase.New()
        InitializeReport()
    End Sub

    Public Sub InitializeReport()
        ' The layout comes from the embedded rpx resource. Each section is then bound by name and
        ' each control by its position in its section's Controls collection, so reordering
        ' controls in the layout file rebinds these fields to other controls, or throws when the
        ' control type differs.
        Me.LoadLayout(Me.GetType, "MT0204.rptHacyuFish.rpx")
        Me.ReportHeader = Me.Sections("ReportHeader")
        Me.PageHeader = Me.Sections("PageHeader")
        Me.GroupHeader2 = Me.Sections("GroupHeader2")
        Me.GroupHeader3 = Me.Sections("GroupHeader3")
        Me.GroupHeader4 = Me.Sections("GroupHeader4")
        Me.GroupHeader5 = Me.Sections("GroupHeader5")
        Me.Detail = Me.Sections("Detail")
        Me.GroupFooter5 = Me.Sections("GroupFooter5")
        Me.GroupFooter4 = Me.Sections("GroupFooter4")
        Me.GroupFooter3 = Me.Sections("GroupFooter3")
        Me.GroupFooter2 = Me.Sections("GroupFooter2")
        Me.PageFooter = Me.Sections("PageFooter")
        Me.ReportFooter = Me.Sections("ReportFooter")
        Me.lblDATE = Me.PageHeader.Controls(0)
        Me.txtTitle = Me.PageHeader.Controls(1)
        Me.txtSIIRE_NM = Me.GroupHeader3.Controls(0)
        Me.Label11 = Me.GroupHeader3.Controls(1)
        Me.Line17 = Me.GroupHeader3.Controls(2)
        Me.lblCompany = Me.GroupHeader3.Controls(3)
        Me.Line8 = Me.GroupHeader4.Controls(0)
        Me.lblH6 = Me.GroupHeader5.Controls(0)
        Me.Label2 = Me.GroupHeader5.Controls(1)
        Me.lblH4 = Me.GroupHeader5.Controls(2)
        Me.Shape7 = Me.GroupHeader5.Controls(3)
        Me.Shape3 = Me.GroupHeader5.Controls(4)
        Me.Shape6 = Me.GroupHeader5.Controls(5)
        Me.lblH18 = Me.GroupHeader5.Controls(6)
        Me.Label1 = Me.GroupHeader5.Controls(7)
        Me.txtTENPO_NM = Me.GroupHeader5.Controls(8)
        Me.lblH16 = Me.GroupHeader5.Controls(9)
        Me.txtMEMO = Me.GroupHeader5.Controls(10)
        Me.txtDDATE = Me.GroupHeader5.Controls(11)
        Me.lblH17 = Me.GroupHeader5.Controls(12)
        Me.lblH19 = Me.GroupHeader5.Controls(13)
        Me.lblH21 = Me.GroupHeader5.Controls(14)
        Me.lblH23 = Me.GroupHeader5.Controls(15)
        Me.lblH25 = Me.GroupHeader5.Controls(16)
        Me.Line52 = Me.GroupHeader5.Controls(17)
        Me.Line53 = Me.GroupHeader5.Controls(18)
        Me.Line54 = Me.GroupHeader5.Controls(19)
        Me.Line56 = Me.GroupHeader5.Controls(20)
        Me.Line58 = Me.GroupHeader5.Controls(21)
        Me.Line59 = Me.GroupHeader5.Controls(22)
        Me.Line60 = Me.GroupHeader5.Controls(23)
        Me.Line61 = Me.GroupHeader5.Controls(24)
        Me.Line62 = Me.GroupHeader5.Controls(25)
        Me.Line63 = Me.GroupHeader5.Controls(26)
        Me.txtTENPO = Me.GroupHeader5.Controls(27)
        Me.txtDENP = Me.GroupHeader5.Controls(28)
        Me.Label = Me.GroupHeader5.Controls(29)
        Me.txtPageTotal = Me.GroupHeader5.Controls(30)
        Me.txtPageNum = Me.GroupHeader5.Controls(31)
        Me.lblHifun = Me.GroupHeader5.Controls(32)
        Me.Line16 = Me.GroupHeader5.Controls(33)
        Me.lblAddress1 = Me.GroupHeader5.Controls(34)
        Me.lblAddress2 = Me.GroupHeader5.Controls(35)
        Me.lblTel = Me.GroupHeader5.Controls(36)
        Me.lblFax = Me.GroupHeader5.Controls(37)
        Me.txtBIKO = Me.Detail.Controls(0)
        Me.txtUKINS = Me.Detail.Controls(1)
        Me.txtMAKER_NM = Me.Detail.Controls(2)
        Me.txtLINE = Me.Detail.Controls(3)
        Me.txtJAN_NM = Me.Detail.Controls(4)
        Me.txtDKINS = Me.Detail.Controls(5)
        Me.txtJAN = Me.Detail.Controls(6)
        Me.txtKOSU = Me.Detail.Controls(7)
        Me.Line64 = Me.Detail.Controls(8)
        Me.Line65 = Me.Detail.Controls(9)
        Me.Line66 = Me.Detail.Controls(10)
        Me.Line67 = Me.Detail.Controls(11)
        Me.Line69 = Me.Detail.Controls(12)
        Me.Line71 = Me.Detail.Controls(13)
        Me.Line72 = Me.Detail.Controls(14)
        Me.Line73 = Me.Detail.Controls(15)
        Me.Line74 = Me.Detail.Controls(16)
        Me.Line76 = Me.Detail.Controls(17)
        Me.Line75 = Me.Detail.Controls(18)
        Me.Line5 = Me.GroupFooter5.Controls(0)
        Me.Label7 = Me.GroupFooter5.Controls(1)
        Me.txtTKOSU = Me.GroupFooter5.Controls(2)
        Me.Line6 = Me.GroupFooter5.Controls(3)
        Me.Line10 = Me.GroupFooter5.Controls(4)
        Me.Line11 = Me.GroupFooter5.Controls(5)
        Me.Line12 = Me.GroupFooter5.Controls(6)
        Me.Line13 = Me.GroupFooter5.Controls(7)
        Me.Line14 = Me.GroupFooter5.Controls(8)
        Me.Line15 = Me.GroupFooter5.Controls(9)
        Me.txtTUKEI = Me.GroupFooter5.Controls(10)
        Me.txtTDKEI = Me.GroupFooter5.Controls(11)

    End Sub

    ''' <summary>
    ''' The sections are declared WithEvents, so the Handles clauses below attach to them as soon as
    ''' InitializeReport assigns them.
    ''' </summary>
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader = Nothing
    Public WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents GroupHeader3 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents GroupHeader4 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents GroupHeader5 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter5 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents GroupFooter4 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents GroupFooter3 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter = Nothing
    Private lblDATE As DataDynamics.ActiveReports.Label
    Private txtTitle As DataDynamics.ActiveReports.TextBox
    Private txtSIIRE_NM As DataDynamics.ActiveReports.TextBox
    Private Label11 As DataDynamics.ActiveReports.Label
    Private Line17 As DataDynamics.ActiveReports.Line
    Private lblCompany As DataDynamics.ActiveReports.Label
    Private Line8 As DataDynamics.ActiveReports.Line
    Private lblH6 As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private lblH4 As DataDynamics.ActiveReports.Label
    Private Shape7 As DataDynamics.ActiveReports.Shape
    Private Shape3 As DataDynamics.ActiveReports.Shape
    Private Shape6 As DataDynamics.ActiveReports.Shape
    Private lblH18 As DataDynamics.ActiveReports.Label
    Private Label1 As DataDynamics.ActiveReports.Label
    Private txtTENPO_NM As DataDynamics.ActiveReports.TextBox
    Private lblH16 As DataDynamics.ActiveReports.Label
    Private txtMEMO As DataDynamics.ActiveReports.TextBox
    Private txtDDATE As DataDynamics.ActiveReports.TextBox
    Private lblH17 As DataDynamics.ActiveReports.Label
    Private lblH19 As DataDynamics.ActiveReports.Label
    Private lblH21 As DataDynamics.ActiveReports.Label
    Private lblH23 As DataDynamics.ActiveReports.Label
    Private lblH25 As DataDynamics.ActiveReports.Label
    Private Line52 As DataDynamics.ActiveReports.Line
    Private Line53 As DataDynamics.ActiveReports.Line
    Private Line54 As DataDynamics.ActiveReports.Line
    Private Line56 As DataDynamics.ActiveReports.Line
    Private Line58 As DataDynamics.ActiveReports.Line
    Private Line59 As DataDynamics.ActiveReports.Line
    Private Line60 As DataDynamics.ActiveReports.Line
    Private Line61 As DataDynamics.ActiveReports.Line
    Private Line62 As DataDynamics.ActiveReports.Line
    Private Line63 As DataDynamics.ActiveReports.Line
    Private txtTENPO As DataDynamics.ActiveReports.TextBox
    Private txtDENP As DataDynamics.ActiveReports.TextBox
    Private Label As DataDynamics.ActiveReports.Label
    Private txtPageTotal As DataDynamics.ActiveReports.TextBox
    Private txtPageNum As DataDynamics.ActiveReports.TextBox
    Private lblHifun As DataDynamics.ActiveReports.Label
    Private Line16 As DataDynamics.ActiveReports.Line
    Private lblAddress1 As DataDynamics.ActiveReports.Label
    Private lblAddress2 As DataDynamics.ActiveReports.Label
    Private lblTel As DataDynamics.ActiveReports.Label
    Private lblFax As DataDynamics.ActiveReports.Label
    Private txtBIKO As DataDynamics.ActiveReports.TextBox
    Private txtUKINS As DataDynamics.ActiveReports.TextBox
    Private txtMAKER_NM As DataDynamics.ActiveReports.TextBox
    Private txtLINE As DataDynamics.ActiveReports.TextBox
    Private txtJAN_NM As DataDynamics.ActiveReports.TextBox
    Private txtDKINS As DataDynamics.ActiveReports.TextBox
    Private txtJAN As DataDynamics.ActiveReports.TextBox
    Private txtKOSU As DataDynamics.ActiveReports.TextBox
    Private Line64 As DataDynamics.ActiveReports.Line
    Private Line65 As DataDynamics.ActiveReports.Line
    Private Line66 As DataDynamics.ActiveReports.Line
    Private Line67 As DataDynamics.ActiveReports.Line
    Private Line69 As DataDynamics.ActiveReports.Line
    Private Line71 As DataDynamics.ActiveReports.Line
    Private Line72 As DataDynamics.ActiveReports.Line
    Private Line73 As DataDynamics.ActiveReports.Line
    Private Line74 As DataDynamics.ActiveReports.Line
    Private Line76 As DataDynamics.ActiveReports.Line
    Private Line75 As DataDynamics.ActiveReports.Line
    Private Line5 As DataDynamics.ActiveReports.Line
    Private Label7 As DataDynamics.ActiveReports.Label
    Private txtTKOSU As DataDynamics.ActiveReports.TextBox
    Private Line6 As DataDynamics.ActiveReports.Line
    Private Line10 As DataDynamics.ActiveReports.Line
    Private Line11 As DataDynamics.ActiveReports.Line
    Private Line12 As DataDynamics.ActiveReports.Line
    Private Line13 As DataDynamics.ActiveReports.Line
    Private Line14 As DataDynamics.ActiveReports.Line
    Private Line15 As DataDynamics.ActiveReports.Line
    Private txtTUKEI As DataDynamics.ActiveReports.TextBox
    Private txtTDKEI As DataDynamics.ActiveReports.TextBox

    Private Sub rptHacyuFish_DataInitialize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.DataInitialize
        'set change settings for each group header

        With Me.txtMAKER_NM
            ' Single-line text and a fixed detail height keep every detail row at its layout
            ' height, so counting rows in Detail_Format is enough to decide page breaks.
            .MultiLine = False
        End With
        With Me.txtJAN_NM
            .MultiLine = False
        End With
        With Me.txtBIKO
            .MultiLine = False
        End With
        With Me.Detail
            .CanGrow = False
        End With

        ' Groups nest from the outside in as store, supplier, date and slip. A group breaks
        ' whenever its field value changes, so the rows in gdtbTable must be sorted in this same
        ' order.
        With Me.GroupHeader2
            .DataField = "TENPO"
            ' FirstDetail keeps each group header on the same page as its first detail row.
            .GroupKeepTogether = GroupKeepTogether.FirstDetail
            .KeepTogether = True
            .NewPage = NewPage.None
            .RepeatStyle = RepeatStyle.All
        End With

        With Me.GroupHeader3
            .DataField = "SIIRE"
            .GroupKeepTogether = GroupKeepTogether.FirstDetail
            .KeepTogether = True
            .NewPage = NewPage.None
            .RepeatStyle = RepeatStyle.All
        End With

        With Me.GroupHeader4
            .DataField = "S_DATE"
            .GroupKeepTogether = GroupKeepTogether.FirstDetail
            .KeepTogether = True
            .NewPage = NewPage.None
            ' The date header repeats on each page, including pages with no detail rows.
            .RepeatStyle = RepeatStyle.OnPageIncludeNoDetail
        End With

        ' Each slip starts on a new page, and its header repeats on every continuation page. Each
        ' time it prints, GroupHeader5_AfterPrint resets mintLineCnt.
        With Me.GroupHeader5
            .DataField = "DENP"
            .GroupKeepTogether = GroupKeepTogether.FirstDetail
            .KeepTogether = False
            .NewPage = NewPage.Before
            .RepeatStyle = RepeatStyle.OnPageIncludeNoDetail
        End With
        ' Page number within the current slip, counted per GroupHeader5 group.
        With Me.txtPageNum
            .SummaryGroup = "GroupHeader5"
            .SummaryRunning = SummaryRunning.Group
            .SummaryType = SummaryType.PageCount
        End With
        ' Total pages of the current slip. GroupHeader5_BeforePrint reads it to hide the page
        ' numbering on one-page slips.
        With Me.txtPageTotal
            .SummaryGroup = "GroupHeader5"
            .SummaryRunning = SummaryRunning.None
            .SummaryType = SummaryType.PageCount
        End With

        '作成日付を設定
        Me.lblDATE.Text = Format(Now, "印字日時 : yyyy年MM月dd日 HH:mm:ss")

        Me.txtBIKO.Text = "" '備考の初期化（手書き）

        With gFrmプリント範囲
            ' The sender block defaults to the system info. When gintAddrType is 1,
            ' GroupHeader5_BeforePrint replaces the address, telephone and fax for each slip with
            ' the store's.
            Me.lblCompany.Text = .gudtSystmInfo.mstrNM
            Me.lblAddress1.Text = .gudtSystmInfo.mstrADDR1
            Me.lblAddress2.Text = .gudtSystmInfo.mstrADDR2
            Me.lblTel.Text = "TEL: " & .gudtSystmInfo.mstrTEL
            Me.lblFax.Text = "FAX: " & .gudtSystmInfo.mstrFAX
        End With

        ' With gintNotUse at 1, the DKINS amounts and their total are hidden. At 2, UKINS and its
        ' total are hidden as well, so no amounts print. Zero or a negative value leaves both
        ' columns shown.
        If 0 < gintNotUse Then
            txtDKINS.Visible = False '伝票上代
            txtTDKEI.Visible = False '上代累計
            ''金額を使わない
            If gintNotUse = 2 Then
                txtUKINS.Visible = False '伝票上代
                txtTUKEI.Visible = False '上代累計
            End If
        End If

        '帳票定型文（0:発注時のメッセージ）
        Dim wMEMO_FLAG As Integer = gFrmプリント範囲.gudt項目Data(0).mintNoteFlag
        ' With note flag 2, the header labels are retitled, the DKINS column and its grid lines
        ' are hidden, and the remarks box takes DKINS's place and width. UKINS is formatted without
        ' decimals.
        If wMEMO_FLAG = 2 Then
            With Me
                '定価を表示するときは定価と備考はセットだが、
                '定価もメモもないときは、ラベルだけになるのはバランス上よくない。
                .lblH23.Text = "定価"
                .lblH21.Text = "　　備"
                .lblH25.Text = "考"
                .Line60.Visible = False
                .Line73.Visible = False
                .Line11.Visible = False
                .Line12.Visible = False
                .Line14.Visible = False
                .Line15.Visible = False
                .txtDKINS.Visible = False
                .txtTDKEI.Visible = False
                .txtTUKEI.Visible = False
                ' Only this branch changes UKINS's output format; in all other cases it keeps the
                ' format from the layout.
                .txtUKINS.OutputFormat = "#,###,###"

                ' The width is summed before txtBIKO.Size is reassigned. Example: a DKINS width of
                ' 1.0 and a BIKO width of 1.5 give a remarks box 2.5 wide that starts where DKINS
                ' started.
                Dim wSize As New SizeF
                wSize.Width = .txtDKINS.Size.Width + .txtBIKO.Size.Width
                wSize.Height = .txtBIKO.Size.Height
                ' The remarks box takes the place of the hidden DKINS column and its width too.
                .txtBIKO.Location = .txtDKINS.Location
                .txtBIKO.Size = wSize
            End With
        End If

        ' These unbound fields must exist before FetchData assigns them. Their names must also
        ' match the group DataField values set above.
        Fields.Add("SIIRE")
        Fields.Add("SIIRE_NM")
        Fields.Add("DENP")
        Fields.Add("S_DATE")
        Fields.Add("TENPO")
        Fields.Add("TENPO_NM")

        Fields.Add("JAN")
        Fields.Add("MAKER_NM")
        Fields.Add("JAN_NM")
        Fields.Add("KOSU")
        Fields.Add("UKINS")
        Fields.Add("DKINS")
        Fields.Add("MEMO1")
    End Sub

    Private Sub rptHacyuFish_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        '仕入単位のブレイクはActiveReports側で行う
        If gintRow > gdtbTable.Rows.Count - 1 Then
            eArgs.EOF = True
            Exit Sub
        End If
        Dim dr As DataRow
        dr = gdtbTable.Rows(gintRow)

        ' Outside debug mode, a change of supplier ends the report without consuming the row, so
        ' gintRow still points at the new supplier's first row. Example: rows with SIIRE values 5,
        ' 5 and 7 print two rows and leave gintRow on the third. In debug mode the run continues
        ' across suppliers.
        If Not mintOldSIIRE = -1 Then
            If Not mintOldSIIRE = CInt(dr.Item("SIIRE")) Then
                If Not gblnDebug Then
                    'デバッグ・ページ警告のときは止める。
                    eArgs.EOF = True
                    Exit Sub
                End If
            End If
        End If
        ' The supplier is recorded after the check, so each accepted row's supplier becomes the
        ' comparison value for the next fetch.
        mintOldSIIRE = CInt(dr.Item("SIIRE"))

        ' This copies one table row into the report fields. The group keys SIIRE, DENP, S_DATE and
        ' TENPO are stored as Integer, so group breaks compare numbers.
        Me.Fields("SIIRE").Value = CInt(dr.Item("SIIRE"))
        Me.Fields("SIIRE_NM").Value = dr.Item("SIIRE_NM").ToString
        Me.Fields("DENP").Value = CInt(dr.Item("DENP"))
        Me.Fields("S_DATE").Value = CInt(dr.Item("S_DATE"))
        Me.Fields("TENPO").Value = CInt(dr.Item("TENPO"))
        Me.Fields("TENPO_NM").Value = dr.Item("TENPO_NM").ToString
        Me.Fields("JAN").Value = CLng(dr.Item("JAN"))
        Me.Fields("MAKER_NM").Value = dr.Item("MAKER_NM").ToString
        Me.Fields("JAN_NM").Value = dr.Item("JAN_NM").ToString
        Me.Fields("KOSU").Value = CDec(dr.Item("KOSU"))
        Me.Fields("UKINS").Value = CDec(dr.Item("UKINS"))
        Me.Fields("DKINS").Value = CDec(dr.Item("DKINS"))
        Me.Fields("MEMO1").Value = dr.Item("MEMO1").ToString

        gintRow += 1        'fetch dataするたびに１ずつ加算
        eArgs.EOF = False   'eofにはデータがある時はFalseを入れる
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        ' Both counters include this row before it is tested, so the first line of a slip gets
        ' number 1.
        mintLineCnt += 1
        mintLineGyo += 1

        Me.txtLINE.Value = mintLineGyo
        ' Example with mintMaxLine at 11: rows 1 to 10 on a page leave NewPage as None. The
        ' eleventh row sets NewPage.After and resets the count, so the page holds 11 rows. The
        ' next page begins with the repeated slip header. NewPage is set on every row because the
        ' section keeps whatever value it was last given.
        If mintLineCnt < mintMaxLine Then
            Me.Detail.NewPage = NewPage.None
        Else
            Me.Detail.NewPage = NewPage.After
            mintLineCnt = 0
        End If

        ' The slip's memo, taken from the header's txtMEMO, prints in the remarks column of the
        ' slip's first line only. Every later line gets a blank remarks box.
        If mintLineGyo = 1 Then
            Me.txtBIKO.Text = Me.txtMEMO.Text
        Else
            Me.txtBIKO.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' This runs after the slip header prints, so the next Detail_Format starts counting the page's
    ''' rows from 1.
    ''' </summary>
    Private Sub GroupHeader5_AfterPrint(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader5.AfterPrint
        ' The page line count starts again each time the slip header prints, also where it repeats
        ' on a continuation page.
        mintLineCnt = 0
    End Sub

    ''' <summary>
    ''' This pairs with GroupHeader5_AfterPrint. The footer restarts the line numbering for the next
    ''' slip, while the header restarts the per-page row count.
    ''' </summary>
    Private Sub GroupFooter5_AfterPrint(ByVal sender As Object, ByVal e As EventArgs) Handles GroupFooter5.AfterPrint
        ' The slip footer prints once, at the end of the slip.
        mintLineGyo = 0
        '伝票を変えるとき、行番号をリセットする。
    End Sub

    Private Sub GroupHeader5_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader5.BeforePrint

        ' txtPageTotal.Text is converted implicitly to Integer and holds the slip's page total
        ' from the summary set in DataInitialize. Example: a one-page slip hides txtPageNum,
        ' txtPageTotal and lblHifun, while a slip of two or more pages shows them.
        Dim i As Integer = Me.txtPageTotal.Text
        If 2 > i Then
            'トータル・ページ数が２ページに満たないとき提示しない。
            Me.txtPageTotal.Visible = False
            Me.txtPageNum.Visible = False
            Me.lblHifun.Visible = False
        Else
            Me.txtPageTotal.Visible = True
            Me.txtPageNum.Visible = True
            Me.lblHifun.Visible = True
        End If

        ' When gintAddrType is 1, the store is looked up by company gintIni会社 and the store code
        ' in txtTENPO. Its address, telephone and fax then replace the sender block for this slip,
        ' while the company name stays the system's name. With any other value, the texts set in
        ' DataInitialize remain.
        If gintAddrType = 1 Then
            Dim wobjTenpo As New clsTENPO.mclsTENPO
            With wobjTenpo
                .mcnnMate = gobjCommDB.mcnnMate
                .mobjcommDB = gobjCommDB
                .mudtTENPO(0).mintKAISYA = gintIni会社
                .mudtTENPO(0).mintCD = CInt(Me.txtTENPO.Text)
                .fnc店舗_get()
                With .mudtTENPO(0)
                    Me.lblCompany.Text = gFrmプリント範囲.gudtSystmInfo.mstrNM
                    Me.lblAddress1.Text = .mstrADDR1
                    Me.lblAddress2.Text = .mstrADDR2
                    Me.lblTel.Text = "TEL: " & .mstrTEL
                    Me.lblFax.Text = "FAX: " & .mstrFAX
                End With
            End With
        End If


    End Sub

    Private Sub GroupFooter5_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles GroupFooter5.BeforePrint
    End Sub
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format

    End Sub

End Class
