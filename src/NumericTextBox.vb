''' <summary>
''' Filters typed characters so the box accepts only digits, the current culture's decimal
''' separator, group separator and negative sign, backspace, and spaces when AllowSpace is on, then
''' exposes the text parsed as Integer or Decimal.
''' </summary>
Class NumericTextBox
    Inherits TextBox
    Dim bInnerSpace As Boolean = False

    ''' <summary>
    ''' Setting Handled drops the key, and each character is checked on its own, so order and count
    ''' are not enforced and text that is pasted or set in code is never checked here.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        Dim decimalseparator, groupseparator, KeyInput, negativesign As String

        Dim numformat As Globalization.NumberFormatInfo = Globalization.CultureInfo.CurrentCulture.NumberFormat
        decimalseparator = numformat.NumberDecimalSeparator
        groupseparator = numformat.NumberGroupSeparator
        negativesign = numformat.NegativeSign

        KeyInput = e.KeyChar.ToString

        If Char.IsDigit(e.KeyChar) Then
            ' Digits are OK
        ElseIf KeyInput.Equals(decimalseparator) Then
            ' Decimal separator is OK
        ElseIf KeyInput.Equals(groupseparator) Then
            ' Grouping separator is OK
        ElseIf KeyInput.Equals(negativesign) Then
            ' Negative sign is OK
        ElseIf e.KeyChar = Convert.ToChar(Keys.Back) Then
            ' Backspace key is OK
        ElseIf (Me.bInnerSpace AndAlso e.KeyChar = Chr(32)) Then
            ' check innter space 
        Else
            ' Consume this invalid key
            e.Handled = True
        End If
    End Sub

    Public ReadOnly Property IntValue() As Integer
        Get
            ' Throws on empty text or any separator; "12" gives 12.
            Return Integer.Parse(Me.Text)
        End Get
    End Property

    Public ReadOnly Property DecimalValue() As Decimal
        Get
            ' Accepts group and decimal separators, but throws on empty text or on an inner space
            ' that AllowSpace let through.
            Return Decimal.Parse(Me.Text)
        End Get
    End Property

    Public Property AllowSpace() As Boolean
        Get
            Return Me.bInnerSpace
        End Get
        Set(ByVal value As Boolean)
            Me.bInnerSpace = value
        End Set
    End Property
End Class
