''' <summary>
''' One job for the sensor data and cache workers: which feed, and how it is to be fetched.
''' </summary>
Public Class DatasetDownloadArgs
    Public Enum DownloadTypes
        Full
        SinceLast
        Cache
    End Enum

    Public ReadOnly Property SelectedDataset As SensorFeed
    Public ReadOnly Property DownloadType As DownloadTypes

    Public Sub New(_selectedDataset As SensorFeed, _downloadType As DownloadTypes)
        SelectedDataset = _selectedDataset
        DownloadType = _downloadType
    End Sub

    ''' <summary>
    ''' The weekly feed has its own notice; the realtime and daily feeds share the realtime one.
    ''' </summary>
    Public Function GetNoticeCategory() As NoticeCentre.NoticeCategory
        Return If(SelectedDataset = SensorFeed.WeeklyAverage, NoticeCentre.NoticeCategory.SensorApiWeekly, NoticeCentre.NoticeCategory.SensorApiRealtime)
    End Function
End Class
