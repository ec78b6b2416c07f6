''' <summary>
''' Opens ANAMENU, checks which form names its list holds, opens DENKLEM2_INPUTBOX with Button26,
''' then clicks that form's Button1 with the answers 1, -3 and 2 and checks the texts shown.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub Menu_lists_forms_and_opens_the_default_instance_where_a_job_runs()
        UI.Run(Sub()
                   Dim M = UI.Forms.ANAMENU
                   M.Show()
                   Assert.Contains("DENKLEM2_INPUTBOX", M.ListBox1.Items.Cast(Of String)())
                   Assert.Contains("KOD_GÖSTER_RTF", M.ListBox1.Items.Cast(Of String)())
                   Assert.DoesNotContain("ANAMENU", M.ListBox1.Items.Cast(Of String)())
                   M.ListBox1.SelectedItem = "DENKLEM2_INPUTBOX"
                   M.Button26.PerformClick()
                   Assert.True(UI.Forms.DENKLEM2_INPUTBOX.Visible)
                   Assert.Contains(UI.Forms.DENKLEM2_INPUTBOX, Application.OpenForms.Cast(Of Form)())
               End Sub)
        Dim Texts = UI.Answer(Sub() UI.Forms.DENKLEM2_INPUTBOX.Button1.PerformClick(), "1", "-3", "2")
        ' Skip(3) drops the first three texts, so only the three result lines are compared.
        Assert.Equal({"İKİ KÖK VARDIR", "X1=1", "X2=2"}, Texts.Skip(3).ToArray())
        ' Closing it takes the form out of Application.OpenForms.
        UI.Run(Sub() UI.Forms.DENKLEM2_INPUTBOX.Close())
    End Sub
End Class
