Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

''' <summary>
''' RichTextBox that renders character ranges onto a print page and changes the face, size and style
''' of the selection through EM_ messages.
''' </summary>
Class PrintableRichTextBox
    Inherits RichTextBox

    ' Win32 message constants.
    Private Const WM_USER As Integer = &H400
    ''' <summary>
    ''' A nonzero wParam renders and zero only measures. The result is the first character that did
    ''' not fit, the start for the next page.
    ''' </summary>
    Private Const EM_FORMATRANGE As Integer = WM_USER + 57
    Private Const EM_DISPLAYBAND As Integer = WM_USER + 58
    Private Const EM_SETCHARFORMAT As Integer = WM_USER + 68

    ' Flags for the wParam of EM_SETCHARFORMAT.
    Private SCF_SELECTION As Integer = 1
    Private SCF_WORD As Integer = 2
    Private SCF_ALL As Integer = 4

    ' Win32 constants indicating which members of the CHARFORMAT structure
    ' will be valid.
    Private Const CFM_BOLD As Long = 1L
    Private Const CFM_ITALIC As Long = 2L
    Private Const CFM_UNDERLINE As Long = 4L
    Private Const CFM_STRIKEOUT As Long = 8L
    Private Const CFM_PROTECTED As Long = 16L
    Private Const CFM_LINK As Long = 32L
    ''' <summary>
    ''' The high mask bits exceed Integer range, so they are Long and converted to UInteger for the
    ''' Mask field.
    ''' </summary>
    Private Const CFM_SIZE As Long = 2147483648L
    Private Const CFM_COLOR As Long = 1073741824L
    Private Const CFM_FACE As Long = 536870912L
    Private Const CFM_OFFSET As Long = 268435456L
    Private Const CFM_CHARSET As Long = 134217728L

    ' Win32 constants for setting character attributes.
    Private Const CFE_BOLD As Long = 1L
    Private Const CFE_ITALIC As Long = 2L
    Private Const CFE_UNDERLINE As Long = 4L
    Private Const CFE_STRIKEOUT As Long = 8L
    Private Const CFE_PROTECTED As Long = 16L
    Private Const CFE_LINK As Long = 32L
    Private Const CFE_AUTOCOLOR As Long = 1073741824L

    ' Declare LoadLibrary, used to check that a library can be loaded.
    <DllImport("kernel32.dll", CharSet:=CharSet.Auto)> _
   Private Shared Function LoadLibrary(ByVal lpFileName As String) As IntPtr
    End Function

    ' Declare the SendMessage function.
    <DllImport("user32.dll")> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, _
            ByVal msg As Integer, ByVal wp As Integer, ByVal lp As IntPtr) _
            As Integer
    End Function

    ' Renders (or only measures) a range of characters onto the page.
    ' The Graphics.GetHdc method retrieves the handle of the device context.
    Public Function FormatRange(ByVal measureOnly As Boolean, _
            ByVal prtbkg As System.Drawing.Printing.PrintPageEventArgs, _
            ByVal startchar As Integer, _
            ByVal endchar As Integer) As Integer
        ' Mark the range of characters to format.
        Dim cr As NativeCharRange
        ' Pass the value returned for one page as startchar for the next to continue the text.
        cr.Min = startchar
        cr.Max = endchar

        Dim fr As NativeFormatRange
        Dim hdc, lParam As IntPtr

        ' Area to print into, in twips.
        Dim rectToPrint As NativeRect
        ' MarginBounds and PageBounds are in hundredths of an inch, and FORMATRANGE wants twips: a
        ' 100 margin (one inch) becomes 1440.
        rectToPrint.Top = ToOnePointFourForthInch(prtbkg.MarginBounds.Top)
        rectToPrint.Bottom = ToOnePointFourForthInch(prtbkg.MarginBounds.Bottom)
        rectToPrint.Left = ToOnePointFourForthInch(prtbkg.MarginBounds.Left)
        rectToPrint.Right = ToOnePointFourForthInch(prtbkg.MarginBounds.Right)

        ' Size of the page, in twips.
        Dim rectPage As NativeRect
        rectPage.Top = ToOnePointFourForthInch(prtbkg.PageBounds.Top)
        rectPage.Bottom = ToOnePointFourForthInch(prtbkg.PageBounds.Bottom)
        rectPage.Left = ToOnePointFourForthInch(prtbkg.PageBounds.Left)
        rectPage.Right = ToOnePointFourForthInch(prtbkg.PageBounds.Right)

        ' Between GetHdc and ReleaseHdc the Graphics object cannot draw, so every path must reach
        ' ReleaseHdc.
        hdc = prtbkg.Graphics.GetHdc

        fr.CharRange = cr
        fr.Hdc = hdc
        ' The same printer context serves as render and measuring target, so line breaks match the
        ' printed page.
        fr.HdcTarget = hdc
        fr.MarginRect = rectToPrint
        fr.PageRect = rectPage

        ' A wParam of zero only measures the text.
        Dim res, wpar As Integer
        If measureOnly Then
            wpar = 0
        Else
            wpar = 1
        End If

        ' Allocate memory for the FORMATRANGE structure
        '  and copy the contents of the structure
        '  to the memory just allocated.
        lParam = Marshal.AllocCoTaskMem(Marshal.SizeOf(fr))
        ' The block is freshly allocated and holds no earlier structure to free, hence False.
        Marshal.StructureToPtr(fr, lParam, False)

        ' SendMessage returns only after the control has read the structure, so the block can be
        ' freed right after. Handle creates the window if needed.
        res = SendMessage(Me.Handle, EM_FORMATRANGE, wpar, lParam)
        ' Free the block of unmanaged memory.
        Marshal.FreeCoTaskMem(lParam)
        ' Release the device context handle obtained by a previous call.
        prtbkg.Graphics.ReleaseHdc(hdc)

        Return res

    End Function

    ' Convert from hundredths of an inch to twips.
    Private Function ToOnePointFourForthInch(ByVal inches As Integer) As Integer

        ' 1/100 inch = 14.4 twips
        Return Convert.ToInt32(inches * 14.4)


    End Function

    ' Reset the print formatting bounds.
    Public Sub ResetFormatRange()

        ' Sending EM_FORMATRANGE with a null lParam frees the
        ' information cached by the control.
        Dim wpar As IntPtr = New IntPtr(0)

        ' Call this after the last page to drop the layout the control cached while printing.
        SendMessage(Me.Handle, EM_FORMATRANGE, 0, wpar)

    End Sub

    Public Function SetFontName(ByVal fontName As String) As Boolean
        Dim cf As NativeCharFormat
        cf = New NativeCharFormat()
        ' cbSize must hold the marshaled size so the control knows which CHARFORMAT layout it
        ' receives.
        cf.Size = Marshal.SizeOf(cf)

        ' Set the Mask member to indicate that the
        ' FaceName array has valid data.
        cf.Mask = Convert.ToUInt32(CFM_FACE)

        ' Copy the name into the FaceName array.
        cf.FaceName = New Char(32) {}
        ' At most 31 characters are copied and the rest stay zero, keeping the name
        ' null-terminated. A 40-character name keeps its first 31.
        fontName.CopyTo(0, cf.FaceName, 0, Math.Min(31, fontName.Length))

        ' Allocate block of memory and copy the structure to it.
        Dim lpar As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(cf))
        Marshal.StructureToPtr(cf, lpar, False)

        ' Send the EM_SETCHARFORMAT message to the RichTextBox.
        Dim res As Integer = SendMessage(Me.Handle, EM_SETCHARFORMAT, SCF_SELECTION, lpar)

        ' Free the block of memory allocated to the structure.
        Marshal.FreeCoTaskMem(lpar)

        If res <> 0 Then
            Return True
        End If
        Return False
    End Function

    Public Function SetFontSize(ByVal pointfontheight As Integer) As Boolean
        Dim cf As NativeCharFormat
        cf = New NativeCharFormat()
        cf.Size = Marshal.SizeOf(cf)

        ' Set the Mask member to indicate that the
        ' Height member has valid data.
        cf.Mask = Convert.ToUInt32(CFM_SIZE)

        ' CHARFORMAT heights are in twips, 20 per point, so 12 points become 240.
        cf.Height = pointfontheight * 20

        ' Allocate block of memory and copy the structure to it.
        Dim lpar As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(cf))
        Marshal.StructureToPtr(cf, lpar, False)

        ' Send the EM_SETCHARFORMAT message to the RichTextBox.
        Dim res As Integer = SendMessage(Me.Handle, EM_SETCHARFORMAT, SCF_SELECTION, lpar)

        ' Free the block of memory allocated to the structure.
        Marshal.FreeCoTaskMem(lpar)

        If res <> 0 Then
            Return True
        End If
        Return False
    End Function

    'Fett
    Public Function SetBold(ByVal mode As Boolean) As Boolean
        If mode Then
            ' Each style passes a single mask bit, so only that attribute changes.
            Return Me.SetCharacterFormat(CFM_BOLD, CFE_BOLD)
        Else
            Return Me.SetCharacterFormat(CFM_BOLD, 0)
        End If

    End Function

    Public Function SetItalic(ByVal mode As Boolean) As Boolean
        If mode Then
            Return Me.SetCharacterFormat(CFM_ITALIC, CFE_ITALIC)
        Else
            Return Me.SetCharacterFormat(CFM_ITALIC, 0)
        End If
    End Function

    Public Function SetUnderline(ByVal mode As Boolean) As Boolean
        If mode Then
            Return Me.SetCharacterFormat(CFM_UNDERLINE, CFE_UNDERLINE)
        Else
            Return Me.SetCharacterFormat(CFM_UNDERLINE, 0)
        End If
    End Function

    Private Function SetCharacterFormat(ByVal dwMask As Integer, ByVal dwEffects As Integer) As Boolean

        Dim cf As NativeCharFormat
        cf = New NativeCharFormat()
        cf.Size = Marshal.SizeOf(cf)
        ' Mask picks which attributes change and Effects gives their new bits. Passing 0 clears
        ' just the masked style and leaves the others as they are.
        cf.Mask = Convert.ToUInt32(dwMask)
        cf.Effects = Convert.ToUInt32(dwEffects)

        Dim lpar As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(cf))
        Marshal.StructureToPtr(cf, lpar, False)

        Dim res As Integer = SendMessage(Me.Handle, EM_SETCHARFORMAT, SCF_SELECTION, lpar)

        Marshal.FreeCoTaskMem(lpar)

        If res <> 0 Then
            Return True
        End If
        Return False
    End Function

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams

            ' CreateParams is read when the handle is created. The window class is swapped only if
            ' its library loaded; otherwise the base class stays.
            Dim hMSHTDLL As IntPtr = LoadLibrary(StringTable.GetString156())
            If hMSHTDLL <> IntPtr.Zero Then
                ' Use the other window class only if its library could be loaded.
                cp.ClassName = StringTable.GetString157()
            End If

            ' Return the modified structure to the base class.
            Return cp

        End Get
    End Property

#Region " Win32 API "
    ''' <summary>
    ''' These structures use the default sequential layout, so field order and types must match
    ''' RECT, CHARRANGE, FORMATRANGE and CHARFORMAT.
    ''' </summary>
    Private Structure NativeRect
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    Private Structure NativeCharRange
        Public Min As Integer
        Public Max As Integer
    End Structure

    Private Structure NativeFormatRange
        Public Hdc As IntPtr
        Public HdcTarget As IntPtr
        Public MarginRect As NativeRect
        Public PageRect As NativeRect
        Public CharRange As NativeCharRange
    End Structure

    Private Structure NativeCharFormat
        Public Size As Integer
        Public Mask As UInteger
        Public Effects As UInteger
        Public Height As Integer
        Public Offset As Integer
        Public TextColor As Integer
        Public CharSet As Byte
        Public PitchAndFamily As Byte

        ''' <summary>
        ''' Inline fixed array of 32 elements, matching the CHARFORMAT face name buffer.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, _
            SizeConst:=32)> _
        Public FaceName() As Char
    End Structure
#End Region
End Class
