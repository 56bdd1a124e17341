' Three click handlers each write the same 23 settings, in the same order, into
' SettingsStore2.SettingsStore, with keys and values all taken from StringTable. The load handler
' reads one setting to decide whether mclClose can be used. Because each handler writes every key,
' the store ends up holding one complete preset whatever was there before, and clicking a second
' link overwrites the first. Most keys get one of two shared values, 421082441 or 421082542, while
' three keys take values that belong to one level only.
Partial Class DifficultyDialog

    ''' <summary>
    ''' Beginner preset. It differs from Normal in seven keys. Three are the level-specific ones
    ''' (421082498, 421082522, 421083816). The other four are toggles: 421082856 gets 421082542
    ''' instead of 421082441, while 421082874, 421082689 and 421083531 get 421082441 instead of
    ''' 421082542.
    ''' </summary>
    Private Sub MyCommandLinkBeginner_Click(sender As Object, e As System.EventArgs) Handles MyCommandLinkBeginner.Click
        ' The first two writes and the last one take values no other handler uses. The twenty in
        ' between come from the two shared values, plus 421083615 for one key.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082498), StringTable.Lookup(421101860))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082522), StringTable.Lookup(421101870))

        ' Eleven keys get the same value in all three presets, this one included. They are
        ' rewritten on every click anyway, so each handler stands alone as a full preset.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082493), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082856), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082874), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082833), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082796), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082814), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082773), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082732), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082714), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082628), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082689), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083108), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083622), StringTable.Lookup(421082542))

        ' Key 421083644 is the only key whose value is neither shared toggle value, yet it is
        ' identical in every preset: 421083615.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083644), StringTable.Lookup(421083615))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083559), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083568), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083531), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083494), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083467), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083445), StringTable.Lookup(421082542))

        ' Written last in each handler, with a value unique to the level, like the first two keys.
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083816), StringTable.Lookup(421101872))

    End Sub

    ''' <summary>
    ''' Normal preset, the middle level. With Expert it shares 421082856 set to 421082441, and
    ''' 421082874, 421082689 and 421083531 set to 421082542. With Beginner it shares the values of
    ''' 421082814, 421082773, 421082732, 421083108 and 421083445.
    ''' </summary>
    Private Sub MyCommandLinkNormal_Click(sender As Object, e As System.EventArgs) Handles MyCommandLinkNormal.Click
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082498), StringTable.Lookup(421103341))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082522), StringTable.Lookup(421103351))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082493), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082856), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082874), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082833), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082796), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082814), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082773), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082732), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082714), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082628), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082689), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083108), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083622), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083644), StringTable.Lookup(421083615))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083559), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083568), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083531), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083494), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083467), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083445), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083816), StringTable.Lookup(421103353))

    End Sub

    ''' <summary>
    ''' Expert preset. Against Normal it changes the three level-specific values and five toggles:
    ''' 421082773, 421082732 and 421083108 become 421082542, while 421082814 and 421083445 become
    ''' 421082441.
    ''' </summary>
    Private Sub MyCommandLinkExpert_Click(sender As Object, e As System.EventArgs) Handles MyCommandLinkExpert.Click
        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082498), StringTable.Lookup(421104263))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082522), StringTable.Lookup(421104264))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082493), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082856), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082874), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082833), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082796), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082814), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082773), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082732), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082714), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082628), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421082689), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083108), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083622), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083644), StringTable.Lookup(421083615))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083559), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083568), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083531), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083494), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083467), StringTable.Lookup(421082542))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083445), StringTable.Lookup(421082441))

        SettingsStore2.SettingsStore.SetValue(StringTable.Lookup(421083816), StringTable.Lookup(421104274))

    End Sub

    ''' <summary>
    ''' Both branches assign, so mclClose is set afresh on every load rather than kept from an
    ''' earlier showing. CBool turns Nothing into False, which leaves mclClose enabled. A stored
    ''' value that can't convert to Boolean throws before either assignment.
    ''' </summary>
    Private Sub DifficultyDialog_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' None of the three preset handlers writes key 421082533, so clicking a level doesn't
        ' itself alter this test.
        If CBool(SettingsStore2.SettingsStore.GetValue(StringTable.Lookup(421082533))) Then
            mclClose.Enabled = False
        Else
            mclClose.Enabled = True
        End If

    End Sub
End Class
