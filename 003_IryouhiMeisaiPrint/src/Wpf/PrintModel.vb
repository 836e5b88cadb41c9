' Base for the data bound to printed pages. It owns one Marginalia and caches, per managed thread,
' a visual built by the callback given at construction.
Namespace Wpf

    Public MustInherit Class PrintModel

#Region "フィールド"

        Private _createSheetLayoutCallback As Func(Of Windows.Media.Visual)

        Private _sheetLayoutStorage As Dictionary(Of Integer, Windows.Media.Visual)


        Private ReadOnly _marginalia As Marginalia

#End Region


        Public Sub New(createSheetLayoutCallback As Func(Of Windows.Media.Visual))
            _createSheetLayoutCallback = createSheetLayoutCallback
            _marginalia = New Marginalia()
            _sheetLayoutStorage = New Dictionary(Of Integer, Windows.Media.Visual)
        End Sub

        ''' <summary>
        ''' 書誌.
        ''' </summary>
        Public ReadOnly Property Marginalia As Marginalia
            Get
                Return _marginalia
            End Get
        End Property

        ''' <summary>
        ''' WPF visuals belong to the thread that created them, so each thread gets its own instance
        ''' keyed by ManagedThreadId. The lock covers only the lookup and the store, so the callback
        ''' runs outside it, and nothing in this class ever removes an entry.
        ''' </summary>
        Public ReadOnly Property SheetLayoutForCurrentThread As Windows.Media.Visual
            Get
                Dim key As Integer = System.Threading.Thread.CurrentThread.ManagedThreadId
                Dim visual As Windows.Media.Visual = Nothing
                Dim found As Boolean
                SyncLock _sheetLayoutStorage
                    found = _sheetLayoutStorage.TryGetValue(key, visual)
                End SyncLock
                If Not found Then
                    visual = _createSheetLayoutCallback.Invoke()
                    SyncLock _sheetLayoutStorage
                        _sheetLayoutStorage(key) = visual
                    End SyncLock
                End If
                Return visual
            End Get
        End Property

    End Class

End Namespace
