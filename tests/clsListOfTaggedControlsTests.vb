' Mono's WinForms is not thread-safe.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class clsListOfTaggedControlsTests
    <Fact>
    Public Sub CollectsTaggedControlsAtAnyDepth()
        Dim form As New Form, tagged As New Panel With {.Tag = "panel"}
        Dim button As New Button With {.Tag = "button"}, check As New CheckBox With {.Tag = "check"}
        ' The untagged Label and the TextBox with an empty-string Tag are expected to be skipped.
        tagged.Controls.AddRange({button, New Label, New TextBox With {.Tag = ""}})
        Dim group As New GroupBox, inner As New Panel
        inner.Controls.Add(check)
        group.Controls.Add(inner)
        form.Controls.AddRange({tagged, group})

        ' The expected order puts the tagged panel before its button and reaches check through an
        ' untagged GroupBox and Panel.
        Assert.Equal(New Control() {tagged, button, check}, New ProSimUtils.clsListOfTaggedControls(form).getList())
    End Sub

    <Fact>
    Public Sub LogsAnErrorInANestedContainerAndGoesOn()
        Dim logFile = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProSimUtils.log")
        ' Deleting the log first leaves only lines written during this test for the match below.
        IO.File.Delete(logFile)
        Dim form As New Form, nested As New Panel, after As New Label With {.Tag = "after"}
        ' This Integer tag should raise the logged InvalidCastException, yet the sibling label
        ' after the panel is still collected.
        nested.Controls.Add(New Button With {.Tag = 7})
        form.Controls.AddRange({nested, after})

        Assert.Equal(New Control() {after}, New ProSimUtils.clsListOfTaggedControls(form).getList())
        Assert.Matches(" FATAL SYSTEM System.InvalidCastException", IO.File.ReadAllText(logFile))
    End Sub
End Class
