Namespace Brasatia.Web.WebUtil23AC
Partial Public Class frmCalculator
#Region "Delcaration"
    Private bOpClick As Boolean
    Private Shared sOperator As String
    ''' <summary>
    ''' Cleared along with the display reset to "0" after each operator key, and when Backspace
    ''' empties the entry.
    ''' </summary>
    Private bNewDig As Boolean = False
    ''' <summary>
    ''' Result that dispalyCal returns after the dialog closes. Being shared, it keeps the last
    ''' value written to it from one call to the next.
    ''' </summary>
    Private Shared sValue As String
    ''' <summary>
    ''' First operand passed to clsOps by every operator key and by Enter. It is seeded at load from
    ''' the displayed starting value.
    ''' </summary>
    Private dblOpr As Decimal
    ''' <summary>
    ''' Copy of the starting value seeded at load. Escape returns it as the result.
    ''' </summary>
    Private dblSecOpr As Decimal
    ''' <summary>
    ''' A single form instance, created on the first dispalyCal call and reused by later calls.
    ''' </summary>
    Private Shared calculator As frmCalculator
    ''' <summary>
    ''' Set on every dispalyCal call. When True, Enter leaves the form open.
    ''' </summary>
    Private Shared bWithoutField As Boolean = False
#End Region

    ''' <summary>
    ''' Wires all sixteen on-screen buttons to the one Button_Click handler, so any new button needs
    ''' its own AddHandler line here before it responds.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler c7.Click, AddressOf Button_Click
        AddHandler c8.Click, AddressOf Button_Click
        AddHandler c9.Click, AddressOf Button_Click
        AddHandler cDiv.Click, AddressOf Button_Click
        AddHandler cMul.Click, AddressOf Button_Click
        AddHandler c5.Click, AddressOf Button_Click
        AddHandler c6.Click, AddressOf Button_Click
        AddHandler c4.Click, AddressOf Button_Click
        AddHandler c1.Click, AddressOf Button_Click
        AddHandler cSub.Click, AddressOf Button_Click
        AddHandler c2.Click, AddressOf Button_Click
        AddHandler c3.Click, AddressOf Button_Click
        AddHandler cDot.Click, AddressOf Button_Click
        AddHandler cPlus.Click, AddressOf Button_Click
        AddHandler c0.Click, AddressOf Button_Click
        AddHandler cPer.Click, AddressOf Button_Click
    End Sub

#Region "Methods"

    ''' <summary>
    ''' Shows the calculator modally with value in the display. ShowDialog blocks, so sValue is
    ''' returned to the caller only after Enter or Escape closes the form.
    ''' </summary>
    Public Shared Function dispalyCal(msg As Char, Optional value As Decimal = 0, Optional withoutField As Boolean = False) As String
        bWithoutField = withoutField
        ' A zero value, including the default, leaves sOperator as an earlier call set it.
        If value <> 0 Then
            sOperator = msg
        End If
        If calculator Is Nothing Then
            calculator = New frmCalculator
        End If
        calculator.WindowState = FormWindowState.Normal
        ' KeyPreview makes the form's KeyDown handler receive keys before the focused button does,
        ' which is what makes keyboard entry work.
        calculator.KeyPreview = True
        calculator.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        calculator.StartPosition = FormStartPosition.CenterScreen
        ' The Decimal is converted to text with "." as the separator, so the default value shows as "0".
        calculator.txtData.Text = value.ToString(System.Globalization.CultureInfo.InvariantCulture)
        calculator.ShowDialog()
        Return sValue
    End Function

#End Region
#Region "Load"

#End Region

    Private Sub frmCalculator_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Val reads the leading number using "." as the separator in any culture, and gives 0 for
        ' text it cannot read. For example, "12.5" seeds both operands with 12.5.
        dblOpr = Val("" & txtData.Text)
        dblSecOpr = dblOpr
    End Sub
    ''' <summary>
    ''' Maps digit, operator, Enter, Escape and Backspace keys onto the calculator. Each operator
    ''' passes dblOpr, the displayed number and its sign to clsOps, then clears the display for the
    ''' next entry.
    ''' </summary>
    Private Sub frmCalculator_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.D0 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad0 Then
            AddDigit("0"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D1 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad1 Then
            AddDigit("1"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D2 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad2 Then
            AddDigit("2"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D3 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad3 Then
            AddDigit("3"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D4 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad4 Then
            AddDigit("4"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D5 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad5 Then
            AddDigit("5"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D6 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad6 Then
            AddDigit("6"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D7 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad7 Then
            AddDigit("7"c)
        ElseIf (eventArgs.KeyCode = System.Windows.Forms.Keys.D8 AndAlso Not eventArgs.Shift) OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad8 Then
            AddDigit("8"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.D9 OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.NumPad9 Then
            AddDigit("9"c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Decimal Or eventArgs.KeyCode = System.Windows.Forms.Keys.OemPeriod Then
            AddDigit("."c)
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Escape Then
            ' Cancelling returns the starting value recorded at load, converted to text.
            sValue = dblSecOpr.ToString(System.Globalization.CultureInfo.InvariantCulture)
            Text = "Calculator is closed Press Esc."
            Close()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Subtract OrElse (eventArgs.KeyCode = System.Windows.Forms.Keys.OemMinus OrElse eventArgs.Shift AndAlso eventArgs.KeyCode = System.Windows.Forms.Keys.OemMinus) Then
            bOpClick = True
            ' The display is read here before the next line resets it to "0", so these two steps
            ' must stay in this order.
            Call clsOps(dblOpr, CDec(Val(txtData.Text)), "-"c)
            txtData.Text = "0"
            bNewDig = False
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Add OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.Oemplus OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.OemSemicolon Then
            bOpClick = True
            clsOps(dblOpr, CDec(Val(txtData.Text)), "+"c)
            txtData.Text = "0"
            bNewDig = False
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Multiply OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.X OrElse eventArgs.Shift AndAlso eventArgs.KeyCode = System.Windows.Forms.Keys.D8 Then
            bOpClick = True
            clsOps(dblOpr, CDec(Val(txtData.Text)), "*"c)
            txtData.Text = "0"
            bNewDig = False
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Divide OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.OemQuestion Then
            bOpClick = True
            clsOps(dblOpr, CDec(Val(txtData.Text)), "/"c)
            txtData.Text = "0"
            bNewDig = False
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Enter OrElse eventArgs.KeyCode = System.Windows.Forms.Keys.Return Then
            ' Enter passes "=" to clsOps instead of an arithmetic sign.
            clsOps(dblOpr, CDec(Val(txtData.Text)), "="c)
            If bWithoutField = False Then
                Close()
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Back Then
            ' Drops the last character only when more than one remains and the text still reads as
            ' nonzero. For example, "125" becomes "12", while "0." or a single character resets to
            ' "0".
            If txtData.Text.Length > 1 Then
                If Val("" & txtData.Text) <> 0 Then
                    txtData.Text = Strings.Left(txtData.Text, txtData.Text.Length - 1)
                Else
                    bNewDig = False
                    txtData.Text = "0"
                End If
            Else
                bNewDig = False
                txtData.Text = "0"
            End If
        End If
    End Sub
End Class
End Namespace
