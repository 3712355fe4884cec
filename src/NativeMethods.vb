' Declares the user32 SendMessage import, helpers that split a message parameter into 16-bit
' halves, and a click record pairing a point with hit flags.
Imports System.Security.Permissions
Imports System.Runtime.InteropServices

<SecurityPermission(SecurityAction.Assert, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
Friend NotInheritable Class NativeMethods
	Public Const FirstCode As Integer = &H20
	Public Const SecondCode As Integer = &H30
	Public Const ThirdCode As Integer = &H1D
	Public Const FourthCode As Integer = &H114
	Public Const FifthCode As Integer = &H1315

	<DllImport("user32.dll", EntryPoint:="SendMessage")> _
	<SecurityPermission(SecurityAction.Demand)> _
	Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
	End Function

	''' <summary>
	''' The private constructor prevents instances, so every member is used through the class.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared Function GetLowWord(ByVal e As IntPtr) As Integer
		Return e.ToInt32() And &HFFFF
	End Function

	Public Shared Function GetHighWord(ByVal e As IntPtr) As Integer
		' When bit 31 is set, the arithmetic shift keeps the sign, so &HFFFE0000 yields -2 rather
		' than 65534.
		If (e.ToInt32() And &H80000000L) = &H80000000L Then
			Return e.ToInt32() >> 16
		End If
		Return (e.ToInt32() >> 16) And &HFFFF
	End Function

	<Flags> _
	Public Enum HitFlags As Integer
		First = 1
		Second = 2
		Third = 4
		''' <summary>
		''' Combined equals 6, setting both Second and Third.
		''' </summary>
		Combined = Second Or Third
	End Enum

	Public Structure ClickInfo
		Public Position As Point
		Public Kind As HitFlags

		Public Sub New(ByVal e As Point)
			' Me.New() zeroes every field first, then Kind is set to Combined.
			Me.New()
			Me.Position = e
			Me.Kind = HitFlags.Combined
		End Sub
	End Structure
End Class
