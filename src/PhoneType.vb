''' <summary>
''' Classifies a phone number's kind, with explicit integer values 0 through 3.
''' </summary>
Public Enum PhoneType
    Home = 0
    Work = 1
    Pager = 2
    Mobile = 3
End Enum
