''' <summary>デバッグ用：抽出データの一覧（F8）</summary>
Public Class frmDebug
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its data source is assigned by the caller.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Public Sub New()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridView1.Dock = DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        ' Read-only, so the grid only shows rows and never edits them.
        Me.DataGridView1.ReadOnly = True
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmDebug"
        Me.Text = "データ"
    End Sub
End Class
