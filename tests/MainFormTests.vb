Public Class MainFormTests

    <Fact>
    Sub Demarrage_AfficheBureauDansLaFenetre()
        Dim Fenetre = NouvelleFenetre()
        Assert.Same(Fenetre, MyProject.Forms.Bureau.Parent)
        Assert.True(MyProject.Forms.Bureau.Visible)
        Assert.Equal(New Point(27, 129), MyProject.Forms.Bureau.Location)
    End Sub

    <Fact>
    Sub ChoixDuPanneau_AfficheCeluiCiEtMasqueLePrecedent()
        Dim Fenetre = NouvelleFenetre()
        Dim Panneaux As Form() = {MyProject.Forms.Bureau, MyProject.Forms.Autres_sur_fichier, MyProject.Forms.Power_AMC_15,
                                  MyProject.Forms.Powerbatch_6, MyProject.Forms.AVG10, MyProject.Forms.Spybot}
        For i = 1 To 5
            Fenetre.ComboBox1.SelectedIndex = i
            Assert.Same(Fenetre, Panneaux(i).Parent)
            Assert.True(Panneaux(i).Visible)
            Assert.False(Panneaux(i - 1).Visible)
        Next
    End Sub

End Class
