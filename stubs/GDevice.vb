' Replacement for the vendor's GDevice platform library: device start-up and a plain stand-in for the card
' printing task (it only records whether it runs).
Namespace GDevice

  Namespace GDeclaration
    Public Enum SupportTypeEnum
      CardSupport = 1
    End Enum

    ''' <summary>Paper sources (column PrintSupport.PrinterSource).</summary>
    Public Enum EPaperSource
      PrinterSourceEncoder = 1
    End Enum
  End Namespace

  Public Class GGDevice
    Public Function Init() As Boolean
      Return True
    End Function
  End Class

  Public Class GDevGlobal
    Public ReadOnly Property GDev As New GGDevice()
  End Class

  ''' <summary>The card printing task; only its running state is kept.</summary>
  Public NotInheritable Class GTskPrinting
    Private Shared _running As Boolean

    Private Sub New()
    End Sub

    Public Shared Function StartTskPrinting() As Boolean
      _running = True
      Return True
    End Function

    Public Shared Function IsRunningTskPrinting() As Boolean
      Return _running
    End Function

    Public Shared Function StopTskPrinting(flag As Boolean) As Boolean
      _running = False
      Return True
    End Function
  End Class

End Namespace
