Namespace frmMASTER_GET

    ''' <summary>
    ''' マスター検索画面。会社 mintInKaisya のマスター mintInMaster（3 店舗, 8 仕入先, 14 担当者）の
    ''' コードと名称を条件1（コード範囲）の内で一覧し、選んだ行を mblnOutFlag / mlngOutCD / mstrOutNM に返す。
    ''' fncMaster_Get は同じ一覧を DataTable（CD, NM、CD 順）で返す。
    ''' </summary>
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mcnnMate As OracleConnection
        Public mobjCmn As clsCommDB.mclsCommDB

        ''' <summary>
        ''' Chooses the table in fncMaster_Get. Values other than 3, 8 and 14 give an empty list.
        ''' </summary>
        Public mintInMaster As Integer
        Public mintInMasterSub As Integer
        Public mintInKaisya As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        ''' <summary>
        ''' The range bounds are inclusive and apply only while mblnInCond1_Flag is True.
        ''' </summary>
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long

        ''' <summary>
        ''' Reset to False on load and set True only when a row is chosen, so False means cancelled
        ''' or nothing chosen.
        ''' </summary>
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""

        Private mlblCond As Label
        Private mlvwList As ListView
        Private mbtnOK As Button
        Private mbtnCancel As Button

        Public Sub New()
            Me.Text = "マスター検索"
            Me.Font = New Font("ＭＳ ゴシック", 12.0!)
            Me.ClientSize = New Size(440, 440)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = FormStartPosition.CenterParent
            mlblCond = New Label With {.Location = New Point(8, 8), .Size = New Size(424, 24)}
            mlvwList = New ListView With {.Location = New Point(8, 36), .Size = New Size(424, 350),
                .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False,
                .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
            mlvwList.Columns.Add("コード", 110)
            mlvwList.Columns.Add("名称", 290)
            mbtnOK = New Button With {.Text = "決定", .Location = New Point(232, 396), .Size = New Size(96, 36),
                .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
            mbtnCancel = New Button With {.Text = "取消", .Location = New Point(336, 396), .Size = New Size(96, 36),
                .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right, .DialogResult = DialogResult.Cancel}
            Me.Controls.AddRange(New Control() {mlblCond, mlvwList, mbtnOK, mbtnCancel})
            ' Enter acts like the OK button and runs sub選択.
            Me.AcceptButton = mbtnOK
            Me.CancelButton = mbtnCancel
            AddHandler mbtnOK.Click, AddressOf sub選択
            AddHandler mlvwList.DoubleClick, AddressOf sub選択
        End Sub

        ''' <summary>
        ''' マスター intMaster の会社 mintInKaisya の行（CD, NM、CD 順）。条件1があればコードをその範囲に絞る。
        ''' </summary>
        Public Function fncMaster_Get(ByVal intMaster As Integer) As DataTable
            Dim dtb As New DataTable
            Dim strTable As String
            Select Case intMaster
                Case 3 : strTable = "TENPO"
                Case 8 : strTable = "SIIRE"
                Case 14 : strTable = "TANTO"
                ' An unknown master returns a table with no columns and no rows.
                Case Else : Return dtb
            End Select
            ' The table name comes only from the fixed cases above. The key values are bound as
            ' parameters.
            Dim strSQL As String = "SELECT CD, NM FROM " & strTable & " WHERE KAISYA = :KAISYA"
            ' BETWEEN is inclusive: From 100 To 199 keeps both 100 and 199.
            If mblnInCond1_Flag Then strSQL &= " AND CD BETWEEN :CD_FROM AND :CD_TO"
            strSQL &= " ORDER BY CD"

            ' Opens only a closed connection and closes only what it opened, so the shared open
            ' connection stays open.
            Dim blnOpen As Boolean = (mcnnMate.State <> ConnectionState.Open)
            If blnOpen Then mcnnMate.Open()
            Try
                Using cmd As New OracleCommand(strSQL, mcnnMate)
                    cmd.Parameters.Add(New OracleParameter("KAISYA", mintInKaisya))
                    If mblnInCond1_Flag Then
                        cmd.Parameters.Add(New OracleParameter("CD_FROM", mlngInCond1_From))
                        cmd.Parameters.Add(New OracleParameter("CD_TO", mlngInCond1_To))
                    End If
                    Using rdr As OracleDataReader = cmd.ExecuteReader()
                        ' Load reads every row and takes its columns from the reader.
                        dtb.Load(rdr)
                    End Using
                End Using
            Finally
                If blnOpen Then mcnnMate.Close()
            End Try
            Return dtb
        End Function

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Cleared so a result from an earlier showing cannot be mistaken for a new one.
            mblnOutFlag = False
            If mblnInCond1_Flag Then
                mlblCond.Text = mstrInCond1_Name & " " & mlngInCond1_From & " ～ " & mlngInCond1_To
            End If
            For Each row As DataRow In fncMaster_Get(mintInMaster).Rows
                mlvwList.Items.Add(New ListViewItem(New String() {row("CD").ToString, row("NM").ToString}))
            Next
            ' Preselecting the first row lets Enter choose at once.
            If mlvwList.Items.Count > 0 Then mlvwList.Items(0).Selected = True
            Me.ActiveControl = mlvwList
            MyBase.OnLoad(e)
        End Sub

        '選択した行を返して閉じる
        Private Sub sub選択(ByVal sender As Object, ByVal e As EventArgs)
            ' With no selection the dialog just stays open.
            If mlvwList.SelectedItems.Count = 0 Then Exit Sub
            With mlvwList.SelectedItems(0)
                ' The code column holds the CD value as text, and CLng turns it back into a
                ' number.
                mlngOutCD = CLng(.SubItems(0).Text)
                mstrOutNM = .SubItems(1).Text
            End With
            mblnOutFlag = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

    End Class

End Namespace
