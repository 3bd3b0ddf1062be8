<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The DesignerGenerated attribute marks this partial class as owned by the Windows Forms
    ''' designer, so hand edits to these declarations can be overwritten when the form is saved in
    ''' the designer. Components registered in this container are disposed along with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "VARIAVEIS"

    ''' <summary>
    ''' A Dim at class level is Private to this class. CadastroPerfil is created with the form;
    ''' estoque starts as Nothing, so any member that uses it must run only after it has been assigned.
    ''' </summary>
    Dim CadastroPerfil As New cls_cadastro_perfil
    ''' <summary>
    ''' estoque is typed cls_setor_estoque and is separate from the grdControlEstoque grid.
    ''' Assigning one does not fill the other.
    ''' </summary>
    Dim estoque As cls_setor_estoque

#End Region

End Class
