''' <summary>
''' Shared paths and the chosen game, all built from the executable's folder; games holds every
''' subfolder of usergames.
''' </summary>
Module setting
    Public gameroot As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) & IO.Path.DirectorySeparatorChar
    Public skins As String = gameroot & "skin" & IO.Path.DirectorySeparatorChar
    Public games As String() = IO.Directory.GetDirectories(gameroot & "usergames")
    Public selectedgame As String

    Public Sub gamecheck()
        Dim t As Date = Now
        Dim limitYear As String = 2008
        ' Both messages appear only when the current year is past limitYear.
        If t.Year > limitYear Then
            MsgBox("테스트 기간이 끝났습니다 새 버전을 받아주세요.")
            MsgBox("http://blog.example/download")
        End If
    End Sub

End Module
