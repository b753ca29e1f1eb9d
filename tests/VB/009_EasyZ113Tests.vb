''' <summary>
''' EasyZ113: la finestra della procedura si apre e ogni pagina mostra i suoi controlli.
''' </summary>
Public Class EasyZ113Tests

    <Fact>
    Public Sub LaFinestraSiApre()
        ' Using disposes the form even when an assertion fails, so a failing test leaves no window
        ' open.
        Using f As New EasyZ113.Procedura_guidata()
            f.Show()
            Dim tab As TabControl = CType(f.Controls("Tab"), TabControl)
            Assert.Equal(21, tab.TabPages.Count)
            Assert.True(f.MainMenuStrip.Visible)
            Assert.Equal("Next", f.Controls("btnAvanti").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OgniPaginaMostraISuoiControlli()
        Using f As New EasyZ113.Procedura_guidata()
            f.Show()
            Dim tab As TabControl = CType(f.Controls("Tab"), TabControl)
            For Each pagina As TabPage In tab.TabPages
                tab.SelectedTab = pagina
                ' DoEvents processes pending messages so the newly selected page is shown and laid
                ' out before its controls are measured.
                Application.DoEvents()
                For Each c As Control In pagina.Controls
                    Assert.True(c.Visible, pagina.Name & "/" & c.Name)
                    Assert.True(pagina.ClientRectangle.Contains(c.Bounds), pagina.Name & "/" & c.Name & " " & c.Bounds.ToString())
                    For Each altro As Control In pagina.Controls
                        ' Every sibling pair is compared in both orders; the IsNot test skips
                        ' comparing a control with itself, which would otherwise count as an
                        ' overlap.
                        Assert.False(altro IsNot c AndAlso altro.Bounds.IntersectsWith(c.Bounds), c.Name & " copre " & altro.Name)
                    Next
                Next
            Next
        End Using
    End Sub

End Class
