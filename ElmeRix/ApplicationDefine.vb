' Holds project-wide shared state as public module fields: settings flags, login credentials, a
' symbol list, and market indicator and price map objects.
Imports SELVEREN.Data

Module ApplicationDefine

    ''' <summary>
    ''' Starts as Nothing, so a list must be assigned before items are added.
    ''' </summary>
    Public Symbols As List(Of Integer)
    Public SaveLoginCredentialsSetting As Boolean
    Public ShowGridIndicatorsSetting As Boolean
    Public AutoRefreshSetting As Boolean
    Public AutoRefreshTimeSetting As DateTime
    Public EnableExecutionLog As Boolean
    Public ExecutionLogSize As Integer

    Public Username As String
    Public Password As String

    Public MarketIndicator As Indicator.MarketIndicator
    Public MarketPriceMap As PriceMap.MarketPriceMap

End Module
