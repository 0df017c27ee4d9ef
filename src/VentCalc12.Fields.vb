Option Strict Off
Option Explicit On


Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The opacity ends at 1, so the form always ends fully opaque; only the two intermediate
        ' repaints depend on this order.
        Me.Opacity = 0.0F
        Me.Refresh()
        Me.Opacity = 1.0F
        Me.Refresh()
    End Sub
    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; the base call runs in both
        ' cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Protected WithEvents Label12 As System.Windows.Forms.Label
    Protected WithEvents Label15 As System.Windows.Forms.Label

    ''' <summary>
    ''' Resolved once per form instance, for the current user, when the form is constructed.
    ''' </summary>
    Dim dir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Templates)
    ''' <summary>
    ''' VB bounds are upper indices, so this holds 60 rows (0..59) by 5 columns (0..4), 300 values
    ''' in all.
    ''' </summary>
    Dim tbn(59, 4) As Double ' массив В1.В2,в3...в1, в2, в3...g1,g2,g3...
    Dim Tips_DT As New DataTable("Tips")
    Dim Vozd_DT As New DataTable("Vozd")
    Dim dSet As New DataSet("VentC_DT")
    ''' <summary>
    ''' New Short(0) {} holds one element at index 0, so these arrays are never Nothing at start and
    ''' index 0 is always valid.
    ''' </summary>
    Dim io_neisp() As Short = New Short(0) {}
    Dim io_isp() As Short = New Short(0) {}
    Dim vv_delitel As Integer = 15
    Dim find_tips As Byte = 2
    Dim find_sidea As Short = 0
    Dim eto_podbor As Boolean = False
    ''' <summary>
    ''' Like io_neisp and io_isp, these dedup arrays start with one zero element rather than empty.
    ''' </summary>
    Dim poisk_s() As Integer = New Integer(0) {} 'индексы скоростей L для  исключения дублирования
    Dim poisk_d() As Integer = New Integer(0) {} 'диаметры для  исключения дублирования
    Dim poisk_db() As Integer = New Integer(0) {} 'диаметры базовые для  исключения дублирования
    ''' <summary>
    ''' Four lines joined by vbNewLine (CR LF), shown as the product and contact notice.
    ''' </summary>
    Dim reclam As String = "Vent-Calc 1.2" + vbNewLine + "Строительно-монтажная фирма ПРИМЕРСТРОЙ." + vbNewLine + "г.Энск, ул. Примерная 1 корп.1" + vbNewLine + "тел. 000-00-01 тел. 000-00-02 тел. 000-00-03 E-mail:info@builder.example"

    Dim B_ravno_A As Boolean = False

End Class
