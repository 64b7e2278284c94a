''' <summary>
''' Offers three desktop context-menu tweaks. A check box adds or removes the slideshow handler key
''' under HKEY_CLASSES_ROOT\DesktopBackground. One button registers or unregisters a shell-extension
''' DLL through regsvr32, and another installs or removes the gadget platform through OCsetup in a
''' command window. Load sets the check box from the key's presence and attaches tooltips naming the
''' key, the DLL and the component. No loading flag guards the check box, so setting Checked in Load
''' raises CheckedChanged, which recreates the key and rewrites its default value.
''' </summary>
Public Class Bureau

    Private Sub Bureau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If RegistryClassesRootKeyIsNothing("DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow") Then
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            CheckBox1.CheckState = CheckState.Checked
        End If
        Infobulle(CheckBox1, "HKEY_CLASSES_ROOT\DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow")
        Infobulle("DLL concernée :", Button1, "grooveex.dll")
        Infobulle("Composant concerné :", Button2, "WindowsGadgetPlatform")
    End Sub

    ''' <summary>
    ''' Checked creates the key and sets its default value to a CLSID string; unchecked deletes the
    ''' key.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CreateRegistryKey("DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow", "", "{0bf754aa-c967-445c-ab3d-d8fda9bae7ef}")
        Else
            DeleteRegistryKey("DesktopBackground\shellex\ContextMenuHandlers\DesktopSlideshow")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ArgumentsInscription, ArgumentsDesinscription As String
        ' Both strings wrap the DLL path in quotes (Chr(34)) so that its spaces reach regsvr32 as
        ' one argument; /s suppresses regsvr32's dialogs and /u selects unregistering.
        ArgumentsInscription = "/s " & Chr(34) & "C:\Program Files\Microsoft Office\Office14\GROOVEEX.DLL" & Chr(34)
        ArgumentsDesinscription = "/u /s " & Chr(34) & "C:\Program Files\Microsoft Office\Office14\GROOVEEX.DLL" & Chr(34)

        Dim Rep As String
        Rep = MsgBox("Voulez-vous faire disparaître cette option de votre menu contextuel ?", vbQuestion + vbYesNo, "Choix")

        ' Yes unregisters. No leads to a second question, and only a Yes there registers, so
        ' answering No twice changes nothing.
        If Rep = vbYes Then
            ' Process.Start returns without waiting, so the form never learns whether regsvr32
            ' succeeded.
            Process.Start("regsvr32.exe", ArgumentsDesinscription)
        Else
            Dim Reps As String
            Reps = MsgBox("Vous voulez donc la faire apparaître ?", vbQuestion + vbYesNo, "Choix")
            If Reps = vbYes Then
                Process.Start("regsvr32.exe", ArgumentsInscription)
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ArgumentsDesinstallation, ArgumentsInstallation As String
        ' cmd /c runs the commands chained with &, in order; the final pause keeps the window open
        ' until a key is pressed.
        ArgumentsDesinstallation = "/c echo Veuillez patienter durant la désinstallation des gadgets... & OCsetup WindowsGadgetPlatform /uninstall & echo. & echo Désinstallation terminée. & pause"
        ArgumentsInstallation = "/c echo Veuillez patienter durant l’installation des gadgets. & echo Note : Cela peut prendre plusieurs minutes... & OCsetup WindowsGadgetPlatform & echo. & echo Installation terminée. & pause"
        ' Dir returns an empty string when the gadgets folder is missing, which leads to the
        ' install offer; otherwise the uninstall offer is shown.
        If Dir("C:\Program Files\Windows Sidebar\Gadgets", vbDirectory) = "" Then
            Dim Rep As String
            Rep = MsgBox("Les gadgets ne sont pas installés. Voulez-vous les installer ?", vbInformation + vbYesNo, "Gadgets")
            If Rep = vbYes Then
                Process.Start("cmd.exe", ArgumentsInstallation)
            End If
        Else
            If Dir("C:\Program Files\Windows Sidebar\Gadgets", vbDirectory) <> "" Then
                Dim Rep As String
                Rep = MsgBox("Les gadgets sont installés. Voulez-vous les désinstaller ?", vbInformation + vbYesNo, "Gadgets")
                If Rep = vbYes Then
                    Process.Start("cmd.exe", ArgumentsDesinstallation)
                End If
            End If
        End If
    End Sub

End Class
