' Stand-in for Xceed.Wpf.Toolkit.DateTimeFormat: the formats TimePicker knows.
Public Enum DateTimeFormat
    ShortTime
    LongTime
    Custom
End Enum
