' A dialog that collects a quantity for one product row and, for row types -1 and 1, a height and
' width as well. The caller passes the product code, the row type and any values to prefill to the
' constructor. Load checks those arguments and closes the form if they are bad; otherwise it fills
' the fields and shows or hides the dimension boxes. Submit parses and range-checks the text boxes
' and stores the accepted values. It then sets DialogResult to OK, and the caller reads the values
' back through the read-only properties.
Option Explicit On
Option Strict On

Imports System.Globalization

Public Class FrmStockDocImportManualDialog
    Private _productCode As String
    Private _rowType As Short
    Private _quantity As Decimal
    Private _height As Integer
    Private _width As Integer

    ''' <summary>
    ''' The arguments are stored without any check; Load does the checking. The zero defaults mean
    ''' "no prefill", because Load only shows values above zero.
    ''' </summary>
    Public Sub New(productCode As String, rowType As Short, Optional quantity As Decimal = 0, Optional height As Integer = 0, Optional width As Integer = 0)

        ' This call is required by the designer.
        Me.InitializeComponent()
        CaptionedClientSize.Keep(Me)

        ' Add any initialization after the InitializeComponent() call.
        _productCode = productCode
        _rowType = rowType
        _quantity = quantity
        _height = height
        _width = width
    End Sub

    Public ReadOnly Property ProductCode() As String
        Get
            Return _productCode
        End Get
    End Property

    Public ReadOnly Property RowType() As Short
        Get
            Return _rowType
        End Get
    End Property

    Public ReadOnly Property Quantity() As Decimal
        Get
            Return _quantity
        End Get
    End Property

    Public ReadOnly Property ProductHeight() As Integer
        Get
            Return _height
        End Get
    End Property

    Public ReadOnly Property ProductWidth() As Integer
        Get
            Return _width
        End Get
    End Property

    Private Sub FrmStockDocImportManualDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A null or blank product code, or a row type other than -1, 0 or 1, closes the form
        ' before any control is filled, so the dialog ends without an OK result.
        If IsNothing(_productCode) Then
            Me.Close()
            Return
        End If

        If _productCode.Trim.Length = 0 Then
            Me.Close()
            Return
        End If

        If Not ({-1S, 0S, 1S}).Contains(_rowType) Then
            Me.Close()
            Return
        End If

        LblProductCode.Text = _productCode.Trim()

        TxtQuantity.Text = String.Empty
        If _quantity > 0 Then TxtQuantity.Text = _quantity.ToString

        TxtHeight.Text = String.Empty
        If _height > 0 Then TxtHeight.Text = _height.ToString

        TxtWidth.Text = String.Empty
        If _width > 0 Then TxtWidth.Text = _width.ToString

        ' Row type 0 hides both dimension boxes, shows KG and puts focus on quantity. Types -1 and
        ' 1 show the dimension boxes, show UN and put focus on height.
        Select Case _rowType
            Case -1S
                LblRowType.Text = "Saída"
                PicRowType.Image = My.Resources.delete
                LblCalcMode.Text = "UN"
                LblHeight.Visible = True
                TxtHeight.Visible = True
                LblWidth.Visible = True
                TxtWidth.Visible = True
                TxtHeight.Select()
            Case 0S
                LblRowType.Text = "Lixo"
                PicRowType.Image = My.Resources.caixa48
                LblCalcMode.Text = "KG"
                LblHeight.Visible = False
                TxtHeight.Visible = False
                LblWidth.Visible = False
                TxtWidth.Visible = False
                TxtQuantity.Select()
            Case 1S
                LblRowType.Text = "Entrada"
                PicRowType.Image = My.Resources.add
                LblCalcMode.Text = "UN"
                LblHeight.Visible = True
                TxtHeight.Visible = True
                LblWidth.Visible = True
                TxtWidth.Visible = True
                TxtHeight.Select()
        End Select
    End Sub

    Private Sub BtnSubmit_Click(sender As Object, e As EventArgs) Handles BtnSubmit.Click
        Dim numberDecimalSeparator As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Dim quantity As Decimal
        Dim height As Integer
        Dim width As Integer

        ' Each rejected field returns silently, which leaves the dialog open. Invalid text is also
        ' cleared so the user can type again.
        If TxtQuantity.Text.Trim.Length = 0 Then
            Return
        End If

        quantity = 0
        height = 0
        width = 0

        ' Both '.' and ',' become the current culture's decimal separator, so "1.5" and "1,5"
        ' parse the same way.
        TxtQuantity.Text = TxtQuantity.Text.Trim.Replace(".", numberDecimalSeparator).Replace(",", numberDecimalSeparator)

        ' The eight-character limit fits the largest accepted value: "9999,999" is exactly eight
        ' characters.
        If TxtQuantity.Text.Trim.Length > 8 Then
            TxtQuantity.Text = String.Empty
            Return
        End If

        If Not IsNumeric(TxtQuantity.Text) Then
            TxtQuantity.Text = String.Empty
            Return
        End If

        quantity = CDec(TxtQuantity.Text)

        ' Accepted quantities are greater than 0 and at most 9999.999.
        If quantity <= 0 Or quantity > 9999.999 Then
            TxtQuantity.Text = String.Empty
            Return
        End If

        If {-1S, 1S}.Contains(_rowType) Then
            If TxtHeight.Text.Trim.Length = 0 Then Return
            ' Separators are removed rather than converted because dimensions are whole numbers;
            ' "1.200" becomes 1200.
            TxtHeight.Text = TxtHeight.Text.Trim.Replace(".", "").Replace(",", "")

            If TxtHeight.Text.Trim.Length > 4 Then
                TxtHeight.Text = String.Empty
                Return
            End If

            If Not IsNumeric(TxtHeight.Text) Then
                TxtHeight.Text = String.Empty
                Return
            End If

            height = CInt(TxtHeight.Text)

            ' Dimensions must be from 1 to 9999, which matches the four-character limit checked
            ' above.
            If height <= 0 Or height > 9999 Then
                TxtHeight.Text = String.Empty
                Return
            End If

            ' Width follows the same rules as height. An empty width stops the submit even when
            ' height was valid.
            If TxtWidth.Text.Trim.Length = 0 Then Return
            TxtWidth.Text = TxtWidth.Text.Trim.Replace(".", "").Replace(",", "")

            If TxtWidth.Text.Trim.Length > 4 Then
                TxtWidth.Text = String.Empty
                Return
            End If

            If Not IsNumeric(TxtWidth.Text) Then
                TxtWidth.Text = String.Empty
                Return
            End If

            width = CInt(TxtWidth.Text)

            If width <= 0 Or width > 9999 Then
                TxtWidth.Text = String.Empty
                Return
            End If
        End If

        ' The fields change only after every check has passed, so a failed submit leaves the
        ' earlier values readable. For row type 0, height and width keep their constructor values.
        _quantity = quantity
        If {-1S, 1S}.Contains(_rowType) Then
            _height = height
            _width = width
        End If
        ' Setting DialogResult on a form shown modally closes it and returns this result to the
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Only the controls are reset here. The private fields are untouched, so the properties still
    ''' return the constructor values after a cancel.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        LblProductCode.Text = String.Empty
        LblRowType.Text = String.Empty
        PicRowType.Image = My.Resources.About
        LblCalcMode.Text = String.Empty
        TxtHeight.Text = String.Empty
        TxtHeight.Visible = False
        TxtWidth.Text = String.Empty
        TxtWidth.Visible = False
        TxtQuantity.Text = String.Empty
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
