Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading

''' <summary>
''' Log fed from any thread. A thread of its own shows each node as a line in the rich text box, in
''' the node's colour, and appends it to a file per day (yyyyMMdd.log) in the log folder.
''' CloseThread writes what is still queued and ends that thread.
''' </summary>
Public Class RuningLog
    Private ReadOnly m_Box As RichTextBox
    Private ReadOnly m_Folder As String
    Private ReadOnly m_Queue As New BlockingCollection(Of LogNode)
    Private ReadOnly m_Thread As Thread

    Public Sub New(box As RichTextBox, folder As String)
        m_Box = box
        m_Folder = folder
        If Not Directory.Exists(folder) Then Directory.CreateDirectory(folder)
        m_Thread = New Thread(AddressOf WriteThread)
        m_Thread.IsBackground = True
        m_Thread.Start()
    End Sub

    Public Sub AddLogNode(node As LogNode)
        If Not m_Queue.IsAddingCompleted Then m_Queue.Add(node)
    End Sub

    Public Sub CloseThread()
        m_Queue.CompleteAdding()
        m_Thread.Join(5000)
    End Sub

    Private Sub WriteThread()
        For Each node In m_Queue.GetConsumingEnumerable()
            Dim line As String = $"{node.Time:yyyy-MM-dd HH:mm:ss} {node.Message}"
            File.AppendAllText($"{m_Folder}\{node.Time:yyyyMMdd}.log", line & vbCrLf)
            If m_Box.IsHandleCreated AndAlso Not m_Box.IsDisposed Then
                m_Box.BeginInvoke(Sub()
                                      m_Box.SelectionStart = m_Box.TextLength
                                      m_Box.SelectionColor = node.LogColor
                                      m_Box.AppendText(line & vbLf)
                                  End Sub)
            End If
        Next
    End Sub
End Class
