''' <summary>
''' A translation file as Read_Language_XML and Options read it: every text is "x" and its
''' element name, so a test sees which element a caption came from.
''' </summary>
Public Module Language
    Public ReadOnly MenuNames As String() = ("File New Save SaveAs Open Reload Recent ClearRecent Print PrintPreview PageSetup Exit Edit Cut Copy Paste SelectAll Find Close Next FindReplace Replace Undo Redo Tabs Select Previous Rename Ruler CloseAll Favourites Organize AddFavourites Tools Editors Settings Display Normal OnlyMenu OnlyToolbar DisplayAll Zoom ZoomIn ZoomOut Transform Lowercase Upercase Info TotalCharacters TotalLines Opacity Increse Decrese CustomTools Help About Homepage Update BugReport IdeaSubmit Donate Developers SpecialThanks NotepadXisReleasedUnderGNUGeneralPublicLicence Document Language MakeAnTranslation Others EnableTrayIcon OpenWithWindows EnebleCustomTools EnebleTabSelectShortcut Text ShowURLinText AlwaysShowRTFtoolbox General DefaultFont SelectFont Preview Color Default Choose Custom BackgroundColor FontColor Remove Status InstallUpdate ApplicationWillCheckForOnlineUpdateWantToContinueApplication YourVersionIsUpdated AnUpdateIsAnvailableDoYouWantToDownload DownloadingUpdate Doyouwanttosave").Split(" "c)

    ''' <summary>Writes the file, leaving out the Menu elements named in missing.</summary>
    Public Function Write(ByVal file As String, ByVal ParamArray missing() As String) As String
        Dim menu As String = String.Concat(MenuNames.Except(missing).Select(Function(n) "<" & n & ">x" & n & "</" & n & ">"))
        IO.File.WriteAllText(file, "<Lanquage><General><Author>xAuthor</Author><LanguageName>Test</LanguageName></General><Menu>" & menu & "</Menu></Lanquage>")
        Return file
    End Function
End Module
