''' <summary>MsgType 2: the room preview sheet from panel files under the picture root.</summary>
Public Class RoomPreviewTests
    ''' <summary>
    ''' Each (room, file) pair becomes a panel whose cdr_filename is relative to the picture root,
    ''' with name "panel" plus its index and a carving quantity of index + 1. picNum is the key the
    ''' status is stored under.
    ''' </summary>
    Private Shared Function Message(ParamArray panels As (room As String, file As String)()) As PreviewRoomTypePanel
        Return New PreviewRoomTypePanel With {
            .picNum = "sheet-" & Guid.NewGuid().ToString("N"),
            .project = New List(Of Project) From {New Project With {.hotel_name = "GrandHotel", .guid = "project-guid"}},
            .panels = panels.Select(Function(p, i) New Panel With {.room_name = p.room, .cdr_filename = "panels\" & p.file, .panel_list_name = "panel" & i, .position = "wall", .carving_quantity = i + 1}).ToList()}
    End Function

    ''' <summary>
    ''' The panel files go to PictureRoot/panels to match the "panels\" prefix that Message puts on
    ''' each file name.
    ''' </summary>
    Private Shared Sub CopyPanels()
        For Each name In {"Panel_A.cdr", "Panel_B.cdr", "Panel_Empty.cdr"}
            CopyLibrary(name, Path.Combine(PictureRoot, "panels"))
        Next
    End Sub

    <Fact>
    Public Sub TheSheetHoldsEachRoomsPanelsInRows()
        CopyPanels()
        Dim form = StartForm("rooms-" & Guid.NewGuid().ToString("N"))
        Try
            ' Two panels for one room and one for another test both same-row placement and the
            ' start of a new row.
            Dim node = Message(("Living", "Panel_A.cdr"), ("Living", "Panel_B.cdr"), ("Bed", "Panel_A.cdr"))
            Dim result = RunJob(form, 2, node, node.picNum)
            Assert.Equal(1, CInt(result("Status")))
            Assert.Equal("project-guid", CStr(result("Guid")))
            Dim relative = CStr(result("CdrPath"))
            Assert.Equal($"GrandHotel\{Date.Now:yyyyMMdd}\{node.picNum}.cdr", relative.Replace("/", "\"))   ' Path.Combine joins with / under Mono

            Dim shapes = New Global.QuasaVia.Application().OpenDocument(RootedPath(PictureRoot, relative)).ActiveLayer.Shapes.Cast(Of Global.QuasaVia.Shape).ToList()
            ' The shapes are sorted top to bottom by negated TopY, since y grows upwards, then
            ' left to right.
            Dim groups = shapes.Where(Function(s) s.Type = cdrShapeType.cdrGroupShape).OrderBy(Function(s) -s.TopY).ThenBy(Function(s) s.LeftX).ToList()
            Assert.Equal({"Pic_A", "Pic_B", "Pic_A"}, groups.Select(Function(g) g.Name))
            Assert.Equal(3, shapes.Count - groups.Count)                    ' the hotel title and two room titles
            Assert.All(groups, Sub(g) Assert.Equal(4, g.Shapes.Count))      ' picture, name, position and quantity
            Assert.Equal(0, groups(0).LeftX, 6)
            Assert.Equal(120 + 50, groups(1).LeftX, 6)                      ' 50 mm after the first picture
            Assert.Equal(groups(0).TopY, groups(1).TopY, 6)
            Assert.Equal(0, groups(2).LeftX, 6)                             ' the next room starts a new row
            ' The second room's row starts more than 20 mm below the bottom of the first row.
            Assert.True(groups(2).TopY < groups(1).TopY - groups(1).SizeHeight - 20)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AMissingOrEmptyPanelFileStoresStatus4WithItsPath()
        CopyPanels()
        Dim form = StartForm()
        Try
            ' The three cases are a file that does not exist, a path that leaves the panels
            ' folder, and an empty file. Each must store status 4 with the file named in Msg.
            For Each file In {"Missing.cdr", "..\..\Panel_A.cdr", "Panel_Empty.cdr"}
                Dim node = Message(("Living", "Panel_A.cdr"), ("Living", file))
                form.DisposeRedisMsgNode2(node)
                Dim result = Status(node.picNum)
                Assert.Equal(4, CInt(result("Status")))
                Assert.Contains(file, CStr(result("Msg")))
                ' Every document opened during the failed job must be closed again.
                Assert.Equal(0, CInt(form.APP.Documents.Count))
            Next
            Assert.True(WaitFor(Function() form.RichTextBox1.Text.Contains("生成酒店房间面板预览文档失败")))
        Finally
            form.Close()
        End Try
    End Sub
End Class
