' DATA/JSON/XML SERIALIZATION

Public Enum ExportFields
    All
    PM25
    PM10
    Temperature
    Latitude
    Longitude
End Enum


' SENSOR FEEDS

' Enumeration to specify what type of data to feed from the API call
Public Enum SensorFeed
    ' Live/Up-to-date data
    Realtime = 0
    ' Data averaged per day
    DailyAverage = 1
    ' Data averaged per week
    WeeklyAverage = 2
    ' No data has been fetched
    Undefined = 3
    ''' <summary>
    ''' Weather is numbered after Undefined, so Undefined does not mark the end of the list.
    ''' </summary>
    Weather = 4
End Enum

Public Enum PmDataType
    Pm25
    Pm10
End Enum


' NET WORKING

Public Enum NetStates
    ''' <summary>
    ''' Online is 0, so an unassigned NetStates reads as Online, not Undefined.
    ''' </summary>
    Online
    Offline
    Undefined
End Enum


' DIALOGBOX

Public Enum DlgButtons
    Ok = 0
    OkCancel = 1
    YesNo = 2
End Enum

Public Enum DlgIcon
    AppDefault = 0
    AppError = 16
    Question = 32
    Warning = 48
    Infomation = 64
End Enum

Public Enum DlgAlertSound
    Message = 0
    Success = 1
    Update = 2
    Notice = 3
End Enum
