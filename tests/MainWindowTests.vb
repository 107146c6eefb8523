''' <summary>The main window (frmMDIForm) as it closes.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub ClosingSavesTheViewAndBoundsAndRemovesEmptyFolders()
        Ui.Run(Sub()
                   NewRoot()
                   ' CeS2024 is empty and must be removed on close, while the ceremony folder
                   ' holding a photo must stay.
                   Directory.CreateDirectory(ceremonyFolder & "\CeS2024")
                   Directory.CreateDirectory(ceremonyFolder & "\CeR20240505結婚式")
                   File.WriteAllBytes(ceremonyFolder & "\CeR20240505結婚式\1.jpg", {1})
                   Dim m = App.frmMDIForm
                   m.Show()
                   Pump()
                   ' View 6 is saved as "6", and on reopening the title names 相手先別の実績集計.
                   m.ViewOpenSub(6)
                   m.Bounds = New Rectangle(30, 40, 700, 500)
                   m.Close()
                   Assert.Equal("6", GetSetting("PelriRa", "Startup", "CurrentView"))
                   ' Top and Left come from the Y and X of Bounds: 40 and 30.
                   Assert.Equal({"40", "30", "700", "500"}, {"MDITop", "MDILeft", "MDIWidth", "MDIHeight"}.Select(Function(k) GetSetting("PelriRa", "Startup", k)).ToArray())
                   Assert.False(Directory.Exists(ceremonyFolder & "\CeS2024"))
                   Assert.True(Directory.Exists(ceremonyFolder & "\CeR20240505結婚式"))

                   ' It opens again on that view, at that size.
                   m = App.frmMDIForm
                   m.Show()
                   Pump()
                   Assert.Equal("徒然Ceremony.NX／相手先別の実績集計", m.Text)
                   Assert.Equal(New Size(700, 500), m.Size)
                   m.Close()
               End Sub)
    End Sub
End Class
