''' <summary>
''' A WinForms form that, on load, fills the category panel with one row of identical buttons. Each
''' button gets a semi-transparent "PRODUTO" caption strip and a thumbnail built from a fixed image
''' file, placed left to right.
''' </summary>
Public Class frm_cartao_balcao

#Disable Warning IDE0044 ' Add readonly modifier
    Private ValorBarraCategorias As Long
    Private ValorBarraProduto As Long
#Enable Warning IDE0044 ' Add readonly modifier

    Private Sub frm_cartao_balcao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim count As Long = 0

        Dim valor As Double = 1
        Dim left As Integer = 10
        Dim top As Integer = 0
        Dim indexfaturamento As Long = 0
        Dim categoriaatr As String

        ValorBarraCategorias = 0

        ValorBarraCategorias = ValorBarraCategorias + 260


        ' The division yields a Double, which is rounded when stored in the Integer. For example,
        ' a width of 540 gives 5, and one less leaves 4 buttons.
        Dim qtdBarras As Integer = Me.pnlcategoria.Width / (108)
        qtdBarras = qtdBarras - 1


        ' When the panel is narrower than about two button widths, qtdBarras is zero or less and
        ' no buttons are added.
        For i As Integer = 1 To qtdBarras

            count = count + 1

            categoriaatr = ""

            Dim lb As New DevExpress.XtraEditors.LabelControl

            Dim buttonproduto As New DevExpress.XtraEditors.SimpleButton

            lb.Text = "PRODUTO"

            buttonproduto.Width = 108
            buttonproduto.Height = 60
            buttonproduto.Location = New Point(left, top)

            Dim pictureboxproduto As New PictureBox

            Dim size As Size = New Size(100, 50)

            pictureboxproduto.Image = Nothing
            pictureboxproduto.Load(System.Windows.Forms.Application.StartupPath & "\produto.jpg")
            pictureboxproduto.Size = size
            pictureboxproduto.SizeMode = PictureBoxSizeMode.StretchImage

            buttonproduto.Name = "teste"

            buttonproduto.ForeColor = Color.Red
            lb.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
            lb.ForeColor = Color.White
            lb.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            ' The label sits over the lower half of the 60-high button, so the picture stays
            ' visible above the caption.
            lb.Top = 30
            lb.Width = 108
            lb.Height = 30
            lb.BackColor = Color.FromArgb(80, 0, 0, 0)

            buttonproduto.Controls.Add(lb)

            ' Image.FromFile keeps the file open until disposed. The 108×50 thumbnail is a
            ' separate image, so the source can be disposed at once.
            Dim img As Image = Image.FromFile(System.Windows.Forms.Application.StartupPath & "\TempImg\" & "23.jpg")
            Dim thumb As Image = img.GetThumbnailImage(108, 50, Nothing, IntPtr.Zero)
            img.Dispose()

            buttonproduto.Image = thumb

            Me.pnlcategoria.Controls.Add(buttonproduto)
            ' Positions step by 115 from 10 (10, 125, 240…), leaving a 7-pixel gap; top stays 0,
            ' so all buttons form one row.
            left = left + 115

        Next


    End Sub

    Private Sub LabelControl8_Click(sender As Object, e As EventArgs) Handles LabelControl8.Click

    End Sub
End Class
