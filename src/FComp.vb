' Designer half of a form that holds its state: a three-level Double data table with per-slot
' maximum and minimum arrays, label arrays, plotting coordinates and a print document, plus
' disposal and construction.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FComp
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "String Variables"
    Private calfile As String

    Private filab(5, 30) As String
#End Region

#Region "Numeric Variables"

    ''' <summary>
    ''' Upper bounds are inclusive, so this holds 6 × 3001 × 31 values.
    ''' </summary>
    Public FileDat(5, 3000, 30) As Double
    ''' <summary>
    ''' Sized like FileDat without its middle index: one value per first and last index pair.
    ''' </summary>
    Public Datmax(5, 30) As Double
    Public datmin(5, 30) As Double
    Private indmax(5, 30) As Integer
    Private ind(5, 4) As Integer
    Private ldindx As Integer

    Dim i, j, k, r, frun As Integer
    Dim lastdat, i1, i2 As Integer

    Dim ftime As String

#End Region

#Region "Array Variables"
    Private TBM(30) As Label
    Private PBM(30) As Label
#End Region

#Region "Bool Variables"
    Private ready, on1, on2 As Boolean
    Private prtfoto As Bitmap
#End Region

    Friend WithEvents prntDoc As New PrintDocument

    Public first, firstgraf2 As Boolean
    Dim x1, x2, x3, y1, y2, y3 As Double

    ''' <summary>
    ''' 2003 elements each, indexes 0 to 2002.
    ''' </summary>
    Dim afrx(2002) As Single
    Dim afry(2002) As Single
    Dim afrscale As Single

    Public xmark As Single


#Region " Windows Form Designer generated code "

    Sub New()
        ' Field initializers such as prntDoc and GrafSet run after this call and before
        ' InitializeComponent.
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

    End Sub

    Private WithEvents GrafSet As New GrafSet
#End Region

End Class
