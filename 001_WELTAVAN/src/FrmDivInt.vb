' Declares one part of a partial Windows Forms form class: its controls and a few state fields.
' The DesignerGenerated attribute marks the class as managed by the Windows Forms designer. Each
' control is Friend WithEvents, so event procedures can attach to it with Handles clauses and
' other code in the same assembly can reach it.
Imports it.zenvozo.telsatix.net
Imports it.zenvozo.iat.db

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDivInt
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RbtGiuntiMis As System.Windows.Forms.RadioButton
    Friend WithEvents PnlDnfij As System.Windows.Forms.Panel
    Friend WithEvents GrdDnfw As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblURw As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents BtnC As System.Windows.Forms.Button
    Friend WithEvents RbtGiuntiLegg As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' An ImageList holds images by index or key, which a ListView can show through its image-list
    ''' properties.
    ''' </summary>
    Friend WithEvents ImlGiuntiCLT As System.Windows.Forms.ImageList
    Friend WithEvents LvwGiuntiCLT As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtLabDnfij As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLabDvij As System.Windows.Forms.RadioButton
    Friend WithEvents RbtLabKij As System.Windows.Forms.RadioButton
    Friend WithEvents GrdKij As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Image columns show pictures, text columns hold editable strings, and button columns raise
    ''' CellClick and CellContentClick when their cell button is pressed.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImg As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colImgPar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colAggPar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMassaSup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStrAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDRw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAggAdd As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colCalcAdd As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' A Dim at class level makes the field Private; as a String it stays Nothing until assigned.
    ''' </summary>
    Dim cat As String
    ''' <summary>
    ''' Public, so code outside the form can set it; it is 0 until assigned.
    ''' </summary>
    Public ID As Integer
    ''' <summary>
    ''' As a Byte it only holds 0 to 255, and converting a larger value into it raises an
    ''' OverflowException.
    ''' </summary>
    Public TipoRap As Byte
    ''' <summary>
    ''' Stays Nothing until assigned, so using its members earlier raises a NullReferenceException.
    ''' </summary>
    Dim div As ClsDivisorio

    ''' <summary>
    ''' Private, like the other Dim fields, and 0 until assigned.
    ''' </summary>
    Dim IDelem As Integer
End Class
