<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_perfil
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.grcperfil = New DevExpress.XtraGrid.GridControl()
        Me.gdvperfil = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grcperfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdvperfil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grcperfil
        '
        GridLevelNode1.RelationName = "Level1"
        Me.grcperfil.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grcperfil.Location = New System.Drawing.Point(256, 59)
        Me.grcperfil.MainView = Me.gdvperfil
        Me.grcperfil.Name = "grcperfil"
        Me.grcperfil.Size = New System.Drawing.Size(829, 276)
        Me.grcperfil.TabIndex = 0
        Me.grcperfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gdvperfil})
        '
        'gdvperfil
        '
        Me.gdvperfil.GridControl = Me.grcperfil
        Me.gdvperfil.Name = "gdvperfil"
        '
        'frm_relatorio_perfil
        '
        Me.ActiveGlowColor = System.Drawing.Color.Empty
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 475)
        Me.Controls.Add(Me.grcperfil)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.HelpButton = True
        Me.InactiveGlowColor = System.Drawing.Color.Empty
        Me.Name = "frm_relatorio_perfil"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perfil"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grcperfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdvperfil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grcperfil As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdvperfil As DevExpress.XtraGrid.Views.Grid.GridView
End Class
