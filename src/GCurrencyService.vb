' Exposes the platform's currency services through a single lazily created instance of a
' CurrencyService subclass, reading currency data from the shared data layer. Currency ids are
' built from a currency's company code and code, so views from GetMainCurrency and GetCurrency can
' be passed back into Format and Convert, which look currencies up again by that id. Format and
' Convert do not throw on missing currencies; they fall back to a default format or to the
' unconverted amount.
Imports Skidata.CRMServices

Imports GBasic
Imports GData

Public Class GCurrencyService
  Inherits CurrencyService

#Region "Members"

  ''' <summary>
  ''' Created on first read of MyInstance and reused for every later call.
  ''' </summary>
  Private Shared _myInstance As GCurrencyService

#End Region

#Region "Constructors"

  ''' <summary>
  ''' Private, so MyInstance is the only way to obtain an instance.
  ''' </summary>
  Private Sub New()
  End Sub

#End Region

#Region "Properties"

  Public Shared ReadOnly Property MyInstance() As GCurrencyService
    Get
      If _myInstance Is Nothing Then
        _myInstance = New GCurrencyService()
      End If

      Return _myInstance
    End Get
  End Property

#End Region

#Region "Methods"

  Public Overrides Function GetMainCurrency() As CurrencyView

    Dim result As New CurrencyView()

    result.Id = GGBasic.FormatId(MyGData.MainCurrency.CompanyCode, MyGData.MainCurrency.Code)
    result.StringRepresentation = MyGData.MainCurrency.Label.Value

    Return result
  End Function

  ''' <summary>
  ''' Returns Nothing when the id matches no currency, so callers must check before use.
  ''' </summary>
  Public Overrides Function GetCurrency(currencyId As String) As CurrencyView
    Dim myCurrency As GCurrency = GDataProxy.GetCurrency(currencyId)
    If myCurrency IsNot Nothing Then
      Return New CurrencyView(GGBasic.FormatId(myCurrency.CompanyCode, myCurrency.Code), _
                              MyGData.GetLabel(myCurrency))
    Else
      Return Nothing
    End If
  End Function

  Public Overrides Function Format(amount As Decimal, currency As CurrencyView) As String
    If currency IsNot Nothing Then
      Return HelperModule.FormatCurrency(amount, currency.Id)
    Else
      ' Without a currency the "c" format uses the current culture's currency symbol and rules.
      Return amount.ToString("c")
    End If
  End Function

  ''' <summary>
  ''' Missing input is kept apart from a failed conversion: a null view, an empty id or an unknown
  ''' currency returns the amount unchanged, while a failed conversion between two known currencies
  ''' returns 0.
  ''' </summary>
  Public Overrides Function Convert(amount As Decimal, currencyFrom As CurrencyView, currencyTo As CurrencyView) As Decimal
    If (currencyFrom Is Nothing) OrElse (String.IsNullOrEmpty(currencyFrom.Id)) _
      OrElse (currencyTo Is Nothing) OrElse (String.IsNullOrEmpty(currencyTo.Id)) Then
      Return amount
    End If

    Dim myCurrencyFrom As GData.GCurrency = GData.GDataProxy.GetCurrency(currencyFrom.Id)
    If myCurrencyFrom Is Nothing Then
      Return amount
    End If

    Dim myCurrencyTo As GData.GCurrency = GData.GDataProxy.GetCurrency(currencyTo.Id)
    If myCurrencyTo Is Nothing Then
      Return amount
    End If

    Dim resultAmount As Double
    If Not myCurrencyFrom.Convert(amount, myCurrencyTo, resultAmount) Then
      Return 0
    End If

    ' The Double result is widened back to Decimal on return.
    Return resultAmount
  End Function

#End Region

End Class
