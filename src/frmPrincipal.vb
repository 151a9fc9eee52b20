Imports System.Drawing.Printing
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports SolvaNix.ConexaoMySQL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VendedoresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CastraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FluxoDeCaixaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CálculosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents SistemaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPageHotel As TabPage
    Friend WithEvents btnHotelSair As Button
    Friend WithEvents btnHotelManual As Button
    Friend WithEvents btnHotelClientes As Button

    ''' <summary>
    ''' Holds the loaded configuration values. It is Nothing until something assigns it, so any read
    ''' must allow for a missing array as well as for a shorter one than expected. Being Private, it
    ''' is reachable only from code of this class, including its other partial declarations.
    ''' </summary>
    Private DadosConfig As String()

End Class
