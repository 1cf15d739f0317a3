Imports System.ComponentModel

Public Module WriteSensorCacheWorker


    Private WithEvents WriteSensorCacheWorker As New BackgroundWorker

    ''' <summary>
    ''' The job at index 0 is the one running. It stays in the list until its worker completes, so
    ''' the count tells whether a worker is active.
    ''' </summary>
    Dim jobQueue As New List(Of DatasetDownloadArgs)

    Public Sub WriteSensorCache(_selectedDataset As SensorFeed)

        'Add job to queue
        jobQueue.Add(New DatasetDownloadArgs(_selectedDataset, DatasetDownloadArgs.DownloadTypes.Cache))

        'If only one job is queued, this is the first, so start it. All other jobs are handled by the queue.
        If jobQueue.Count = 1 Then
            WriteSensorCacheWorker.RunWorkerAsync(jobQueue(0))
        End If
    End Sub
    ''' <summary>
    ''' If this throws, RunWorkerCompleted is still raised, so the failed job is removed and the
    ''' queue moves on.
    ''' </summary>
    Private Sub WriteSensorCacheWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles WriteSensorCacheWorker.DoWork


        '---Get Dataset---
        Dim _selectedDataset As SensorFeed = DirectCast(e.Argument, DatasetDownloadArgs).SelectedDataset


        '---Prepare Cache files---

        'Prepare a cache file in Memory
        Dim TempCache As New CachedDatasetFile

        ' An empty dataset runs zero times, and the file is still overwritten from an empty cache.
        For datasetEntry = 0 To SensorDataManager.DatasetCount(_selectedDataset) - 1

            TempCache.AddObject()


            Dim ThisEntry As SensorDataEntry = SensorDataManager.GetDatasetEntry(datasetEntry, _selectedDataset)

            'Write API fields
            TempCache.AppendObject("created_at", ThisEntry.DateTime)
            TempCache.AppendObject("field1", ThisEntry.Pm25)
            TempCache.AppendObject("field2", ThisEntry.Pm10)
            TempCache.AppendObject("field3", ThisEntry.Temperature)
            TempCache.AppendObject("field4", ThisEntry.Latitude)
            TempCache.AppendObject("field5", ThisEntry.Longitude)


        Next

        'Now, write to file and done!
        My.Computer.FileSystem.WriteAllText(SensorDataManager.CachePath(_selectedDataset), TempCache.GetFinal, False)

    End Sub

    Private Sub WriteSensorCacheWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles WriteSensorCacheWorker.RunWorkerCompleted
        'Job is complete, remove it from the list.
        jobQueue.RemoveAt(0)

        'Start the next job. (if available)
        If jobQueue.Count > 0 Then
            ' Each job is started only from the completed handler, so jobs run one at a time in
            ' the order they were added.
            WriteSensorCacheWorker.RunWorkerAsync(jobQueue(0))
        End If

    End Sub
End Module
