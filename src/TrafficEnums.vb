''' <summary>
''' Two numbered sets: the stages a visitor passes, from hit through sale, refund and referral, and
''' the channel that brought that traffic.
''' </summary>
Public Enum TrafficDescriptor
    AttemptedHits = 1
    SuccessfulHits = 2
    InterestedVisitors = 3
    AttemptedClicks = 4
    SuccessfulClicks = 5
    DownloadInitiations = 6
    DownloadSuccesses = 7
    InstallInitiations = 8
    InstallSuccesses = 9
    SuccessfulUses = 10
    SaleInitiations = 11
    SaleCompletions = 12
    SupportInquiries = 13
    Chargebacks = 14
    Refunds = 15
    Referrals = 16
End Enum

''' <summary>
''' Values start at 1, so an unset value of 0 names no member.
''' </summary>
Public Enum TrafficType
    Organic = 1
    PPCGoogleAdWordsSearch = 2
    PPCGoogleAdWordsContent = 3
    PPCYahooSearch = 4
    PPCMicrosoftadCenter = 5
    PPCOther = 6
    Referral = 7
    Offline = 8
    PPIClick = 9
    Newsletter = 10

End Enum
