' Enumerates client fields as Integer values numbered from zero in declaration order, so
' TradingName is 0 and FirstBlankOrderNum is 36.
Namespace Pritetro
Public Enum ClientFieldType
    TradingName
    ABN
    BALine1
    BALine2
    BASuburb
    BAState
    BAPostcode
    PALine1
    PALine2
    PASuburb
    PAState
    PAPostcode
    PAUseAddress
    ContactName
    ContactPhn
    ContactFax
    ACN
    WebAddress
    AEEmail
    CIDN
    LegalName
    YearsEstablished
    ElteraBusinessUnit
    CompanyTypeTitle
    IndustrySectorTitle
    CompanyName
    NumEmployees
    Contact
    PhoneNumber
    EmailAddress
    IndustrySector
    CompanyType
    BusinessUnit
    GoodsDescription
    RevenueCenterLowerLimit
    FirstBlankBatchNoSysID
    ''' <summary>
    ''' Adding members after this one keeps existing numeric values; inserting earlier shifts every
    ''' later member.
    ''' </summary>
    FirstBlankOrderNum
End Enum
End Namespace
