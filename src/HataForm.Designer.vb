<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HataForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.btnKapat = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or
            System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MemoEdit1.Location = New System.Drawing.Point(12, 12)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(560, 290)
        '
        'btnKapat
        '
        Me.btnKapat.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnKapat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnKapat.Location = New System.Drawing.Point(472, 312)
        Me.btnKapat.Name = "btnKapat"
        Me.btnKapat.Size = New System.Drawing.Size(100, 30)
        Me.btnKapat.Text = "Kapat"
        '
        'HataForm
        '
        Me.AcceptButton = Me.btnKapat
        Me.ClientSize = New System.Drawing.Size(584, 354)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.btnKapat)
        Me.Name = "HataForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aktarılamayan Satırlar"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnKapat As DevExpress.XtraEditors.SimpleButton
End Class
