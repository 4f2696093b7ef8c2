' Holds one module-level flag, exposed through the GETTWINBUS property.
Namespace Telegram
Module Cancel
  Dim _gettwinbus As Boolean
  Property GETTWINBUS As Boolean
    Get
      Return _gettwinbus
    End Get
    Set(ByVal value As Boolean)
      _gettwinbus = value
    End Set
  End Property
End Module
End Namespace
