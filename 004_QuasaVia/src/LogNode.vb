''' <summary>
''' One log line. LogType is 1 for information and 2 for an error; LogLevel is kept as given.
''' The line is shown in its colour, black unless SetLogColor says otherwise.
''' </summary>
Public Class LogNode
    Public ReadOnly Property Message As String
    Public ReadOnly Property LogType As Integer
    Public ReadOnly Property LogLevel As Integer
    Public ReadOnly Property Time As Date = Now
    Public Property LogColor As System.Drawing.Color = System.Drawing.Color.Black

    Public Sub New(message As String, logType As Integer, logLevel As Integer)
        Me.Message = message
        Me.LogType = logType
        Me.LogLevel = logLevel
    End Sub

    Public Sub SetLogColor(color As System.Drawing.Color)
        LogColor = color
    End Sub
End Class
