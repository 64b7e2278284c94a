Module GlobalFonctions

    'Le but de ce module est de permettre une utilisation simple de certaines fonctions embarquées par le framework .NET

    'Retourne True si le processus est exécuté en tant qu'Administrateur
    Public Function isWindowsAdministrator() As Boolean
        ' Falls through without a Return when the user is not authenticated, so the function then
        ' yields the Boolean default, False.
        My.User.InitializeWithWindowsUser()
        If My.User.IsAuthenticated Then
            ' The role is checked against the Windows user set up on the line above.
            If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    'Savoir si une clé existe déjà dans la base de registres
    Public Function RegistryClassesRootKeyIsNothing(KeyName As String)
        ' True means the key could not be opened under HKEY_CLASSES_ROOT, either because it is
        ' absent or because it is unreadable.
        Dim Cle = My.Computer.Registry.ClassesRoot.OpenSubKey(KeyName)
        If Cle Is Nothing Then
            Return True
        Else
            Cle.Close()
            Return False
        End If
    End Function
    Public Function RegistryLocalMachineKeyIsNothing(KeyName As String)
        Dim Cle = My.Computer.Registry.LocalMachine.OpenSubKey(KeyName)
        If Cle Is Nothing Then
            Return True
        Else
            Cle.Close()
            Return False
        End If
    End Function
    Public Function RegistryUsersKeyIsNothing(KeyName As String)
        Dim Cle = My.Computer.Registry.Users.OpenSubKey(KeyName)
        If Cle Is Nothing Then
            Return True
        Else
            Cle.Close()
            Return False
        End If
    End Function

    'Fonction pour supprimer une clé par défaut ou une sous-clé
    Public Sub DeleteRegistryKey(KeyName As String)
        ' The existence check keeps DeleteSubKey from raising an exception on a missing key. A key
        ' that still has subkeys cannot be removed this way.
        If Not RegistryClassesRootKeyIsNothing(KeyName) Then
            My.Computer.Registry.ClassesRoot.DeleteSubKey(KeyName)
        End If
    End Sub
    Public Sub DeleteLocalMachineRegistryKey(KeyName As String)
        If Not RegistryLocalMachineKeyIsNothing(KeyName) Then
            My.Computer.Registry.LocalMachine.DeleteSubKey(KeyName)
        End If
    End Sub

    'Fonction pour créer une clé de registres
    Public Sub CreateRegistryKey(KeyName As String)
        ' CreateSubKey opens the key if it already exists, so calling this twice is harmless. It
        ' only works under HKEY_CLASSES_ROOT.
        My.Computer.Registry.ClassesRoot.CreateSubKey(KeyName).Close()
    End Sub

    'Créer une InfoBulle et lui donner un texte
    Public Sub Infobulle(ByVal Control As Control, ByVal Text As String)
        ' Each call makes a new balloon ToolTip with a fixed title for the given control.
        Dim LaBulle As New ToolTip
        LaBulle.ToolTipTitle = "Clé(s) concernée(s) :"
        LaBulle.IsBalloon = True
        LaBulle.SetToolTip(Control, Text)
    End Sub
    Public Sub Infobulle(ByVal Title As String, ByVal Control As Control, ByVal Text As String)
        Dim LaBulle As New ToolTip
        LaBulle.ToolTipTitle = Title
        LaBulle.IsBalloon = True
        LaBulle.SetToolTip(Control, Text)
    End Sub

    'Affiche ou masque un Form dans la fenêtre principale
    Public Sub AfficherForm(ByVal Formulaire As Form, ByVal value As Boolean)
        ' The position is set before either branch, so a hidden form keeps it when it is shown
        ' again.
        Formulaire.Location = New Point(27, 129)
        If value Then
            ' TopLevel must be False before the form is added to MainForm.Controls, because
            ' Windows Forms refuses to add a top-level control.
            Formulaire.TopLevel = False
            MainForm.Controls.Add(Formulaire)
            Formulaire.Show()
        Else
            MainForm.Controls.Remove(Formulaire)
            Formulaire.Hide()
        End If
    End Sub
    'Affiche ou masque un Form dans la fenêtre principale
    Public Sub AfficherForm(ByVal Formulaire As Form, ByVal value As Boolean, ByVal coordonnees As Drawing.Point)
        ' Same as the other overload, but the caller chooses the position inside MainForm.
        Formulaire.Location = coordonnees
        If value Then
            Formulaire.TopLevel = False
            MainForm.Controls.Add(Formulaire)
            Formulaire.Show()
        Else
            MainForm.Controls.Remove(Formulaire)
            Formulaire.Hide()
        End If
    End Sub

    'Savoir le type de processeur installé
    Public Function OS64bits()
        Dim TestProcessor As String

        TestProcessor = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\CentralProcessor\0", "identifier", Nothing)
        ' The result is True when the processor identifier stored in the registry contains "64".
        If TestProcessor.Contains("64") Then
            Return True
        Else
            Return False
        End If
    End Function

    'Masque tous les forms ouverts d'un seul coup
    Public Sub HideAllForms()
        ' Forms are matched by their Name property, and hidden forms stay in OpenForms.
        For Each Formulaire As Form In My.Application.OpenForms
            If Not Formulaire.Name = "MainForm" Then
                Formulaire.Hide()
            End If
        Next
    End Sub

    'Masque tous les forms ouverts d'un seul coup sauf celui en argument
    Public Sub HideAllFormsExceptThisOne(ByVal Formulaire As String)
        For Each Tform As Form In My.Application.OpenForms
            ' Both tests are always evaluated, because And does not short-circuit.
            If Not Tform.Name = "MainForm" And Not Tform.Name = Formulaire Then
                Tform.Hide()
            End If
        Next
    End Sub

    Public Sub AfficherNotificationFermeture()
        Dim reponse As Integer
        reponse = MsgBox("il est préférable de redémarrer votre ordinateur afin que les changements effectués aient bien été pris en compte. Voulez-vous redémarrer ?", MsgBoxStyle.Question _
                   + vbYesNo, "Avertissement")
        If reponse = vbYes Then 'Si l'utilisateur dit Oui
            ' This forces a restart after a 10 second delay and closes running programs without
            ' asking.
            Shell("shutdown.exe -r -t 10 -f -c ""Redémarrage dans 10 secondes""", AppWinStyle.MinimizedFocus)
            End
        ElseIf reponse = vbNo Then 'Sinon
            End
        End If
    End Sub

    'Coche toutes les CheckBox du Form Power_AMC_15
    Public Sub CheckAllPowerAMC()
        Power_AMC_15.CheckBox1.Checked = True : Power_AMC_15.CheckBox2.Checked = True : Power_AMC_15.CheckBox3.Checked = True
        Power_AMC_15.CheckBox4.Checked = True : Power_AMC_15.CheckBox5.Checked = True : Power_AMC_15.CheckBox6.Checked = True
        Power_AMC_15.CheckBox7.Checked = True : Power_AMC_15.CheckBox8.Checked = True : Power_AMC_15.CheckBox9.Checked = True
        Power_AMC_15.CheckBox10.Checked = True : Power_AMC_15.CheckBox11.Checked = True
    End Sub

    'Décoche toutes les CheckBox du Form Power_AMC_15
    Public Sub UncheckAllPowerAMC()
        Power_AMC_15.CheckBox1.Checked = False : Power_AMC_15.CheckBox2.Checked = False : Power_AMC_15.CheckBox3.Checked = False
        Power_AMC_15.CheckBox4.Checked = False : Power_AMC_15.CheckBox5.Checked = False : Power_AMC_15.CheckBox6.Checked = False
        Power_AMC_15.CheckBox7.Checked = False : Power_AMC_15.CheckBox8.Checked = False : Power_AMC_15.CheckBox9.Checked = False
        Power_AMC_15.CheckBox10.Checked = False : Power_AMC_15.CheckBox11.Checked = False
    End Sub

    'Reproduit la fonction IF en VB de Microsoft Excel
    Public Function IfThen(ByVal Value As Boolean, ByVal CaseTrue As String, ByVal CaseFalse As String) As String
        ' Both strings are computed before the call, whatever Value is.
        If Value = True Then Return CaseTrue : Else Return CaseFalse
    End Function

End Module
