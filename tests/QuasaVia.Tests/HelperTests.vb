''' <summary>The form's public helper calls, on stand-in layers.</summary>
Public Class HelperTests
    ''' <summary>
    ''' GetScale is checked with one source of 200 by 100 and one target of 100 by 100, giving
    ''' ratios of 100/200 = 0.5 and 100/100 = 1.0. Mode 0 takes the larger ratio on both axes (1.0,
    ''' 1.0), mode 1 the smaller (0.5, 0.5), and mode 2 keeps each axis's own ratio (0.5, 1.0).
    ''' </summary>
    <Fact>
    Public Sub GetScaleCoversFitsOrStretches()
        Dim form = StartForm()
        Try
            Assert.Equal((1.0, 1.0), form.GetScale(200, 100, 100, 100, 0))
            Assert.Equal((0.5, 0.5), form.GetScale(200, 100, 100, 100, 1))
            Assert.Equal((0.5, 1.0), form.GetScale(200, 100, 100, 100, 2))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ACopyThatKeepsFailingGoesToTheCaller()
        Dim form = StartForm()
        Try
            ' A Nothing shape makes shapeCopy throw, and the NullReferenceException must reach the
            ' caller rather than being swallowed.
            Assert.Throws(Of NullReferenceException)(Sub() form.shapeCopy(Nothing))
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>The sample library's page: the template group, the pattern group and four single shapes.</summary>
    Private Shared Function LibraryLayer(form As Global.QuasaVia.QuasaVia) As Global.QuasaVia.Layer
        CopyLibrary("Acme_Switch_A_V1.cdr")
        ' MaterialRoot ends in "/", so plain concatenation gives the library's full path.
        Dim document As Global.QuasaVia.Document = form.APP.OpenDocument(MaterialRoot & "Acme_Switch_A_V1.cdr")
        Return document.ActiveLayer
    End Function

    <Fact>
    Public Sub ReplaceTheCorrespondingImageCentresTheIconOnTheSlotItReplaces()
        Dim form = StartForm()
        Try
            Dim layer = LibraryLayer(form)
            Dim template = layer.Shapes(1)
            ' An unknown slot name returns False, while a known slot with an unknown logo returns
            ' True. In both cases the template keeps all four children.
            Assert.False(form.ReplaceTheCorrespondingImage(template.Name, "Trench_none", "Logo_acme", layer))
            Assert.True(form.ReplaceTheCorrespondingImage(template.Name, "Trench_a_80_80", "Logo_none", layer))
            Assert.Equal(4, template.Shapes.Count)

            ' The padded names still match, so names are compared after trimming. The logo takes
            ' the centre of the slot it replaces, (50, 50), and that slot is deleted, leaving
            ' three children that start with Trench_b_80_80.
            form.ReplaceTheCorrespondingImage(" " & template.Name & " ", "Trench_a_80_80 ", "Logo_acme ", layer)
            Dim logo = layer.Shapes(4)
            Assert.Equal("Logo_acme", logo.Name)
            Assert.Equal((50.0, 50.0), (logo.CenterX, logo.CenterY))
            Assert.Equal(3, template.Shapes.Count)
            Assert.Equal("Trench_b_80_80", template.Shapes(1).Name)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SetIconNameUngroupsTheGroupsOfThatName()
        Dim form = StartForm()
        Try
            Dim layer = LibraryLayer(form)
            ' The trailing space is ignored. Ungrouping the group of that name puts its children
            ' onto the layer, right behind the template.
            form.SetIconName("Mono_switch_60_60 ", layer)
            Assert.Equal({"Mode_2连体_横向_white_200_100", "location_Icon_k1_20_20", "location_TxtEn_k2_40_10_1", "Body", "Guide"},
                         layer.Shapes.Cast(Of Global.QuasaVia.Shape).Take(5).Select(Function(s) s.Name))
            ' Ungrouping the icon group leaves an ellipse at position 6 and nine shapes on the
            ' layer.
            form.SetIconName("Icon_灯_light", layer)
            Assert.Equal(cdrShapeType.cdrEllipseShape, layer.Shapes(6).Type)
            Assert.Equal(9, layer.Shapes.Count)
        Finally
            form.Close()
        End Try
    End Sub
End Class
