Imports RemoveLights
Imports Xunit

Public Class InputValidationTests
    <Fact>
    Sub PathName()
        Assert.True(IsValidPathName("docs/lights.txt"))
        ' A name ending in a null character must be rejected as a path name.
        Assert.False(IsValidPathName("lights" & Chr(0)))
        Assert.False(IsValidPathName(Nothing))
    End Sub

    <Fact>
    Sub FileName()
        Assert.True(IsValidFileName("lights.txt"))
        ' A name containing a slash must be rejected as a file name, while the path check accepts
        ' it.
        Assert.False(IsValidFileName("docs/lights.txt"))
        Assert.False(IsValidFileName(Nothing))
    End Sub
End Class
