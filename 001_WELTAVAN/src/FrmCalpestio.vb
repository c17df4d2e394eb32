' Declares the controls and state of a designer-generated partial form class: three list views,
' three image lists, a data grid with image, button and text columns, a button, labels, and fields
' that hold the element and representation identifiers the form works with.
Imports System.Data.SQLite
Imports it.zenvozo.base
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCalpestio
    Inherits Form

    ''' <summary>
    ''' The designer's holder for non-control components of the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Column3 As DataGridViewImageColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared WithEvents, so any Handles clause on these fields follows whichever instance the
    ''' field currently holds.
    ''' </summary>
    Friend WithEvents LvwGiuntiCLT As ListView
    Friend WithEvents LvwGiuntiLegg As ListView
    Friend WithEvents LvwGiuntiPes As ListView
    Friend WithEvents ImlGiuntiCLT As ImageList
    Friend WithEvents ImlGiuntiLegg As ImageList
    Friend WithEvents ImlGiuntiPes As ImageList
    Friend WithEvents GrdKij As DataGridView
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents colImg As DataGridViewImageColumn
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents BtnC As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents LblULw As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents colImgPar As DataGridViewImageColumn
    ''' <summary>
    ''' Button columns only show buttons; clicks arrive through the owning grid's cell events.
    ''' </summary>
    Friend WithEvents colAggPar As DataGridViewButtonColumn
    Friend WithEvents ColDescr As DataGridViewTextBoxColumn
    Friend WithEvents colMassaSup As DataGridViewTextBoxColumn
    Friend WithEvents colArea As DataGridViewTextBoxColumn
    Friend WithEvents colLnw As DataGridViewTextBoxColumn
    Friend WithEvents colRw As DataGridViewTextBoxColumn
    Friend WithEvents colStrAdd As DataGridViewTextBoxColumn
    Friend WithEvents colDLw As DataGridViewTextBoxColumn
    Friend WithEvents colDRw As DataGridViewTextBoxColumn
    Friend WithEvents colAggAdd As DataGridViewButtonColumn
    Friend WithEvents colCalcAdd As DataGridViewButtonColumn
    ''' <summary>
    ''' A class-level Dim is Private.
    ''' </summary>
    Dim cat As String
    ''' <summary>
    ''' A Public Integer field, so it reads 0 until assigned.
    ''' </summary>
    Public ID As Integer 'ID dell'elemento/calpestio
    ''' <summary>
    ''' Byte limits the stored representation type to 0 through 255.
    ''' </summary>
    Public TipoRap As Byte 'tipo di rappresentazione (in tabella PareteVerticale e in tabellaCalpestio)
    ''' <summary>
    ''' Stays Nothing until assigned.
    ''' </summary>
    Dim calp As ClsCalpestio
    Dim IDelem As Integer 'ID dell'elemento parete verticale associata al calpestio
End Class
