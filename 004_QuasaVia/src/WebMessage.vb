''' <summary>
''' Data shapes for room-type panel previews. A PreviewRoomTypePanel holds the picture number, its
''' panels and its projects.
''' </summary>
Public Class PreviewRoomTypePanel
    Public Property panels As List(Of Panel)

    Public Property picNum As String

    Public Property project As List(Of Project)
End Class
Public Class Panel
    ''' <summary>
    ''' Property names are lower-case with underscores and appear to follow the field names of the
    ''' data they carry; renaming one would break any serializer that matches by name.
    ''' </summary>
    Public Property carving_filename As String

    Public Property carving_quantity As Integer

    Public Property cdr_filename As String

    Public Property gang_series As String

    Public Property hotel_name As String

    Public Property model_type As String

    Public Property panel_list_name As String

    Public Property position As String

    Public Property room_name As String

    Public Property thumbnail_large As String

End Class

Public Class Project
    Public Property cdr_filename As String

    ''' <summary>
    ''' The creation time is kept as raw text, not parsed into a date.
    ''' </summary>
    Public Property created_at As String

    Public Property creator As String

    Public Property edit_status As String

    Public Property guid As String

    Public Property hotel_name As String

    Public Property id As Integer

    Public Property is_valid As Boolean

    Public Property remarks As String

    Public Property report_id As String

    ''' <summary>
    ''' Holds JSON as a string, so it needs a second parse to be read.
    ''' </summary>
    Public Property room_data_json As String

    Public Property room_type_count As Integer

End Class
