' Enumerates five named tab styles; values run from None (0) upward.
Imports App.Dialogs
Namespace Global.MyGANTT

Public Enum TabStyle
  None
  ''' <summary>
  ''' Brackets let the keyword Default serve as a member name.
  ''' </summary>
  [Default]
  VisualStudio
  Rounded
  Angled
End Enum

End Namespace
