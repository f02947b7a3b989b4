<Assembly: TestCollectionOrderer("MBC20Tests.StartFirst", "MBC20.Tests")>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs first, as StartFirst orders, so the three viewers are checked before any other test
''' programs or resets a profile.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowLoadsTheThreeProfileViewersSaved()
        OnUi(Sub()
                 Dim viewers = {Window.ProfileRegisterViewer0, Window.ProfileRegisterViewer1, Window.ProfileRegisterViewer2}
                 Assert.Equal({"Profile 0 (Autostart)", "Profile 1 (Index 1)", "Profile 2 (Index 2)"}, viewers.Select(Function(v) v.profileTitle.Text))
                 Assert.All(viewers, Sub(v) Assert.Equal("Saved", v.ProfileSaveStat.Text))
             End Sub)
    End Sub
End Class

''' <summary>
''' Runs StartTests first, while the window is as the program started it.
''' </summary>
Public Class StartFirst
    Implements ITestCollectionOrderer

    Public Function OrderTestCollections(collections As IEnumerable(Of Abstractions.ITestCollection)) As IEnumerable(Of Abstractions.ITestCollection) Implements ITestCollectionOrderer.OrderTestCollections
        ' StartTests gets key 0 and every other collection gets 1. OrderBy is stable, so the other
        ' collections keep their given order behind it.
        Return collections.OrderBy(Function(c) If(c.DisplayName.Contains("StartTests"), 0, 1))
    End Function
End Class
