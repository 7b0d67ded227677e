' Carries a ListView together with another CancelEventArgs, so a handler receives both in one
' object; the constructor only stores them through the properties.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class ListViewMenuCancelEventArgs
  Inherits CancelEventArgs

  Private objLV As ListView = Nothing
  ''' <summary>
  ''' Held apart from the Cancel flag this class inherits, so setting one does not change the other.
  ''' </summary>
  Private objCE As CancelEventArgs = Nothing

  Public Sub New(ByVal ListView As ListView, ByVal e As CancelEventArgs)
    Me.ListView = ListView
    Me.CancelEventArgs = e
  End Sub

  Public Property ListView() As ListView
    Get
      Return objLV
    End Get
    Set(ByVal value As ListView)
      objLV = value
    End Set
  End Property

  Public Property CancelEventArgs() As CancelEventArgs
    Get
      Return objCE
    End Get
    Set(ByVal value As CancelEventArgs)
      objCE = value
    End Set
  End Property

End Class
