''' <summary>
''' Seven Windows Forms timers, started on construction. Ticks come through the creating thread's
''' message loop, so handlers run on that thread and arrive late while it is busy.
''' </summary>
Public Class _cBaseOfTime

    'Polling Task Routines. To generate the necessary Time bases used at a software level
    Public T_10ms As New System.Windows.Forms.Timer
    Public T_25ms As New System.Windows.Forms.Timer
    Public T_50ms As New System.Windows.Forms.Timer
    Public T_100ms As New System.Windows.Forms.Timer
    Public T_200ms As New System.Windows.Forms.Timer
    Public T_500ms As New System.Windows.Forms.Timer
    Public T_1s As New System.Windows.Forms.Timer

    Public Sub New()
        'Polling Task Routines. To generate the necessary Time bases used at a software level
        T_10ms.Interval = 10
        T_25ms.Interval = 25
        T_50ms.Interval = 50
        T_100ms.Interval = 100
        T_200ms.Interval = 200
        T_500ms.Interval = 500
        T_1s.Interval = 1000
        T_10ms.Start()
        T_25ms.Start()
        T_50ms.Start()
        T_100ms.Start()
        T_200ms.Start()
        T_500ms.Start()
        T_1s.Start()
    End Sub
End Class
