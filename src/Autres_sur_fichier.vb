''' <summary>
''' Shows and toggles eight groups of shell extension keys under HKEY_CLASSES_ROOT, one group per
''' check box. On load, each box is set from whether any key of its group exists, and its tooltip
''' receives the group's paths. After load, each CheckedChanged handler applies the box's new state
''' straight to the registry: checking creates the group's keys and mostly fills their default
''' value, while unchecking deletes them. The only state the methods share is Chargement, which the
''' load routine raises so that its own assignments are not written back. Helper calls take paths
''' without the hive prefix, while SetValue calls spell out HKEY_CLASSES_ROOT, so both forms must
''' name the same key when a group is edited.
''' </summary>
Public Class Autres_sur_fichier
    ''' <summary>
    ''' True only while the load routine is filling the boxes, and every CheckedChanged handler
    ''' returns at once while it is set. It is the one guard between reading the registry and
    ''' writing it, so any code that assigns Checked outside a user click needs it raised too, or
    ''' that assignment will create or delete keys.
    ''' </summary>
    Private Chargement As Boolean
    ''' <summary>
    ''' Reads the registry into the boxes, then sets the tooltips. The designer leaves every box
    ''' unchecked, so assigning Checked here raises that box's CheckedChanged handler; while
    ''' Chargement is set, the handlers write nothing, so opening the panel leaves the registry as
    ''' it is. Assigning Unchecked changes nothing and raises no event.
    ''' </summary>
    Private Sub Autres_sur_fichier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raised before the first box is assigned, so every assignment below runs with the
        ' handlers muted until it is cleared at the end.
        Chargement = True
        ' VB's And evaluates all four lookups without short-circuiting, and the box stays
        ' unchecked only if every key is absent. Example: with only the Drive key present, the
        ' test is True And True And True And False, which gives False, so the box is shown
        ' checked.
        If RegistryClassesRootKeyIsNothing("Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}") And RegistryClassesRootKeyIsNothing("AllFilesystemObjects\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}") And RegistryClassesRootKeyIsNothing("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}") And RegistryClassesRootKeyIsNothing("Drive\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}") Then
            CheckBox3.CheckState = CheckState.Unchecked
        Else
            CheckBox3.CheckState = CheckState.Checked
        End If

        ' Ten lookups, but Directory\Background appears twice. Directory\shellex and
        ' Directory\Shellex differ only in case, which registry names ignore, so they are one key.
        ' The CopyHookHandlers key that the handler also writes is not probed, so a registry
        ' holding only that key reads as unchecked.
        If RegistryClassesRootKeyIsNothing("Directory\shellex\PropertySheetHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Directory\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Directory\Background\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Drive\shellex\PropertySheetHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Drive\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Directory\Shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("*\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("Directory\Background\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("LibraryFolder\background\shellex\ContextMenuHandlers\Sharing") And RegistryClassesRootKeyIsNothing("UserLibraryFolder\shellex\ContextMenuHandlers\Sharing") Then
            CheckBox2.CheckState = CheckState.Unchecked
        Else
            CheckBox2.CheckState = CheckState.Checked
        End If

        ' Only exefile, lnkfile and batfile are probed, although the handler also writes cmdfile
        ' and Msi.Package. Keys left under those two classes alone therefore leave the box
        ' unchecked.
        If RegistryClassesRootKeyIsNothing("exefile\shellex\ContextMenuHandlers\Compatibility") And RegistryClassesRootKeyIsNothing("lnkfile\shellex\ContextMenuHandlers\Compatibility") And RegistryClassesRootKeyIsNothing("batfile\shellex\ContextMenuHandlers\Compatibility") Then
            CheckBox5.CheckState = CheckState.Unchecked
        Else
            CheckBox5.CheckState = CheckState.Checked
        End If

        ' Single-key group: the box mirrors one key under the all-files class *, whose name is
        ' itself the CLSID.
        If RegistryClassesRootKeyIsNothing("*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}") Then
            CheckBox7.CheckState = CheckState.Unchecked
        Else
            CheckBox7.CheckState = CheckState.Checked
        End If

        ' Same single-key test, for the key that CheckBox8's handler labels Start Menu Pin.
        If RegistryClassesRootKeyIsNothing("*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}") Then
            CheckBox8.CheckState = CheckState.Unchecked
        Else
            CheckBox8.CheckState = CheckState.Checked
        End If

        ' All four keys probed here are the same four the handler creates or deletes, so this
        ' box's read and write sets match exactly.
        If RegistryClassesRootKeyIsNothing("AllFilesystemObjects\shellex\ContextMenuHandlers\{474C98EE-CF3D-41f5-80E3-4AAB0AB04301}") And RegistryClassesRootKeyIsNothing("AllFilesystemObjects\shellex\PropertySheetHandlers\{7EFA68C6-086B-43e1-A2D2-55A113531240}") And RegistryClassesRootKeyIsNothing("AllFilesystemObjects\shellex\ContextMenuHandlers\CopyASPathMenu") And RegistryClassesRootKeyIsNothing("AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo") Then
            CheckBox6.CheckState = CheckState.Unchecked
        Else
            CheckBox6.CheckState = CheckState.Checked
        End If

        If RegistryClassesRootKeyIsNothing("Folder\ShellEx\ContextMenuHandlers\Library Location") Then
            CheckBox4.CheckState = CheckState.Unchecked
        Else
            CheckBox4.CheckState = CheckState.Checked
        End If

        ' Only the command subkey is probed, not runas itself, so a runas key with no command
        ' child reads as unchecked.
        If RegistryClassesRootKeyIsNothing("exefile\shell\runas\command") Then
            CheckBox1.CheckState = CheckState.Unchecked
        Else
            CheckBox1.CheckState = CheckState.Checked
        End If

        ' Each group's paths are joined with Chr(13), a carriage return. A list can be longer than
        ' the set probed above: CheckBox5's names five keys, but only three were tested.
        Infobulle(CheckBox1, "HKEY_CLASSES_ROOT\exefile\shell\runas" & Chr(13) & "HKEY_CLASSES_ROOT\exefile\shell\runas\command")
        Infobulle(CheckBox2, "HKEY_CLASSES_ROOT\Directory\Shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Drive\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Drive\shellex\PropertySheetHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\LibraryFolder\background\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\UserLibraryFolder\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\shellex\ContextMenuHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\shellex\PropertySheetHandlers\Sharing" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\shellex\CopyHookHandlers\Sharing")
        Infobulle(CheckBox3, "HKEY_CLASSES_ROOT\Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}" & Chr(13) & "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}" & Chr(13) & "HKEY_CLASSES_ROOT\CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}" & Chr(13) & "HKEY_CLASSES_ROOT\Drive\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}" & Chr(13) & "HKEY_CLASSES_ROOT\Directory\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
        Infobulle(CheckBox4, "HKEY_CLASSES_ROOT\Folder\ShellEx\ContextMenuHandlers\Library Location")
        Infobulle(CheckBox5, "HKEY_CLASSES_ROOT\exefile\shellex\ContextMenuHandlers\Compatibility" & Chr(13) & "HKEY_CLASSES_ROOT\lnkfile\shellex\ContextMenuHandlers\Compatibility" & Chr(13) & "HKEY_CLASSES_ROOT\batfile\shellex\ContextMenuHandlers\Compatibility" & Chr(13) & "HKEY_CLASSES_ROOT\cmdfile\shellex\ContextMenuHandlers\Compatibility" & Chr(13) & "HKEY_CLASSES_ROOT\Msi.Package\shellex\ContextMenuHandlers\Compatibility")
        Infobulle(CheckBox7, "HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}")
        Infobulle(CheckBox6, "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\{474C98EE-CF3D-41f5-80E3-4AAB0AB04301}" & Chr(13) & "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\CopyASPathMenu" & Chr(13) & "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo" & Chr(13) & "HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\PropertySheetHandlers\{7EFA68C6-086B-43e1-A2D2-55A113531240}")
        Infobulle(CheckBox8, "HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}")
        ' Cleared only after every box has been assigned, so clicks from here on reach the
        ' registry.
        Chargement = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Skips writing while the load routine is setting this box.
        If Chargement Then Exit Sub
        ' Checking builds the runas parent first and then its command child. Unchecking removes
        ' them in reverse order, child before parent.
        If CheckBox1.Checked = True Then
            CreateRegistryKey("exefile\shell\runas")
            ' HasLUAShield is a named value placed on runas itself, not on its command subkey.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\runas", "HasLUAShield", "")
            CreateRegistryKey("exefile\shell\runas\command")
            ' The empty value name targets the key's default value. The command line "%1" %*
            ' passes the clicked file quoted, followed by any further arguments. IsolatedCommand
            ' below receives the identical string.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\runas\command", "", """%1"" %*")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\runas\command", "IsolatedCommand", """%1"" %*")
        Else
            ' Child before parent, the reverse of the creation order, so runas no longer holds
            ' this child when its own delete runs.
            DeleteRegistryKey("exefile\shell\runas\command")
            DeleteRegistryKey("exefile\shell\runas")
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Chargement Then Exit Sub
        If CheckBox2.Checked = True Then

            ' Each of the eleven Sharing keys gets the same CLSID as its default value. Because
            ' registry names ignore case, this key and Directory\shellex further down are one key,
            ' written twice with the same value.
            CreateRegistryKey("Directory\Shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("*\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("Directory\Background\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("Drive\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("Drive\shellex\PropertySheetHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shellex\PropertySheetHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("LibraryFolder\background\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\LibraryFolder\background\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("UserLibraryFolder\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\UserLibraryFolder\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            ' Second write of the Directory\Background key already created above. It stores the
            ' same CLSID again, so the end state is unchanged.
            CreateRegistryKey("Directory\Background\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("Directory\shellex\ContextMenuHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shellex\ContextMenuHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            CreateRegistryKey("Directory\shellex\PropertySheetHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shellex\PropertySheetHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
            ' CopyHookHandlers is written here, but the load routine never probes it.
            CreateRegistryKey("Directory\shellex\CopyHookHandlers\Sharing")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shellex\CopyHookHandlers\Sharing", "", "{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}")
        Else
            ' The delete list mirrors the create list one for one, including the repeated
            ' Directory\Background entry and both spellings of Directory\shellex.
            DeleteRegistryKey("Directory\Shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("*\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Directory\Background\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Drive\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Drive\shellex\PropertySheetHandlers\Sharing")
            DeleteRegistryKey("LibraryFolder\background\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("UserLibraryFolder\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Directory\Background\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Directory\shellex\ContextMenuHandlers\Sharing")
            DeleteRegistryKey("Directory\shellex\PropertySheetHandlers\Sharing")
            DeleteRegistryKey("Directory\shellex\CopyHookHandlers\Sharing")
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Chargement Then Exit Sub
        ' Every key in this group is named by the same CLSID. Some get their default value written
        ' with an empty string, and others are only created.
        If CheckBox3.Checked = True Then
            CreateRegistryKey("Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "", "")
            CreateRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "", "")
            ' Here the group reaches under another CLSID's own shellex branch, once for
            ' ContextMenuHandlers and once for PropertySheetHandlers.
            CreateRegistryKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "", "")
            CreateRegistryKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "", "")
            CreateRegistryKey("Drive\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            ' The Drive ContextMenuHandlers key is created twice and gets no value. The Drive
            ' PropertySheetHandlers key comes into being only through the next SetValue, which
            ' creates a missing key before writing.
            CreateRegistryKey("Drive\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}", "", "")
            ' The Directory ContextMenuHandlers key was already created and written at the top of
            ' this branch. The PropertySheetHandlers key on the next line is created without a
            ' value.
            CreateRegistryKey("Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            CreateRegistryKey("Directory\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
        Else
            ' Eight deletes cover every key the checked branch touches, with the Directory
            ' ContextMenuHandlers key listed twice. Only four of these keys are probed on load.
            DeleteRegistryKey("Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("Drive\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("Drive\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("Directory\shellex\ContextMenuHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
            DeleteRegistryKey("Directory\shellex\PropertySheetHandlers\{596AB062-B4D2-4215-9F74-E9109B0A8153}")
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If Chargement Then Exit Sub
        ' One key, whose default value is set to the handler's CLSID, while the key name stays the
        ' plain label Library Location.
        If CheckBox4.Checked = True Then
            CreateRegistryKey("Folder\ShellEx\ContextMenuHandlers\Library Location")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\ShellEx\ContextMenuHandlers\Library Location", "", "{3dad6c5d-2167-4cae-9914-f99e41c12cfa}")
        Else
            DeleteRegistryKey("Folder\ShellEx\ContextMenuHandlers\Library Location")
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If Chargement Then Exit Sub
        ' Five file classes each receive a Compatibility key carrying the same CLSID as its
        ' default value.
        If CheckBox5.Checked = True Then
            CreateRegistryKey("exefile\shellex\ContextMenuHandlers\Compatibility")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shellex\ContextMenuHandlers\Compatibility", "", "{1d27f844-3a1f-4410-85ac-14651078412d}")
            CreateRegistryKey("lnkfile\shellex\ContextMenuHandlers\Compatibility")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\lnkfile\shellex\ContextMenuHandlers\Compatibility", "", "{1d27f844-3a1f-4410-85ac-14651078412d}")
            CreateRegistryKey("batfile\shellex\ContextMenuHandlers\Compatibility")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\batfile\shellex\ContextMenuHandlers\Compatibility", "", "{1d27f844-3a1f-4410-85ac-14651078412d}")
            CreateRegistryKey("cmdfile\shellex\ContextMenuHandlers\Compatibility")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\cmdfile\shellex\ContextMenuHandlers\Compatibility", "", "{1d27f844-3a1f-4410-85ac-14651078412d}")
            CreateRegistryKey("Msi.Package\shellex\ContextMenuHandlers\Compatibility")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Msi.Package\shellex\ContextMenuHandlers\Compatibility", "", "{1d27f844-3a1f-4410-85ac-14651078412d}")
        Else
            ' Removes all five keys, including cmdfile and Msi.Package, which the load routine
            ' does not probe.
            DeleteRegistryKey("exefile\shellex\ContextMenuHandlers\Compatibility")
            DeleteRegistryKey("lnkfile\shellex\ContextMenuHandlers\Compatibility")
            DeleteRegistryKey("batfile\shellex\ContextMenuHandlers\Compatibility")
            DeleteRegistryKey("cmdfile\shellex\ContextMenuHandlers\Compatibility")
            DeleteRegistryKey("Msi.Package\shellex\ContextMenuHandlers\Compatibility")
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If Chargement Then Exit Sub
        ' The {474C98EE...} key and the PropertySheetHandlers key are only created, their CLSID
        ' being the key name. CopyASPathMenu and SendTo instead get a CLSID written as their
        ' default value.
        If CheckBox6.Checked = True Then
            CreateRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{474C98EE-CF3D-41f5-80E3-4AAB0AB04301}")
            CreateRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\CopyASPathMenu")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\CopyASPathMenu", "", "{f3d06e7c-1e45-4a26-847e-f9fcdee59be0}")
            CreateRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo", "", "{7BA4C740-9E81-11CF-99D3-00AA004AE837}")
            CreateRegistryKey("AllFilesystemObjects\shellex\PropertySheetHandlers\{7EFA68C6-086B-43e1-A2D2-55A113531240}")
        Else
            ' Deletes exactly the four keys the checked branch creates, which are also the four
            ' probed on load.
            DeleteRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{474C98EE-CF3D-41f5-80E3-4AAB0AB04301}")
            DeleteRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\CopyASPathMenu")
            DeleteRegistryKey("AllFilesystemObjects\shellex\ContextMenuHandlers\SendTo")
            DeleteRegistryKey("AllFilesystemObjects\shellex\PropertySheetHandlers\{7EFA68C6-086B-43e1-A2D2-55A113531240}")
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If Chargement Then Exit Sub
        ' Here the CLSID is the key name, and the default value is a plain text label rather than
        ' a CLSID.
        If CheckBox7.Checked = True Then
            CreateRegistryKey("*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}", "", "Taskband Pin")
        Else
            ' Removes the single key, so the next load reads this box as unchecked.
            DeleteRegistryKey("*\shellex\ContextMenuHandlers\{90AA3A4E-1CBA-4233-B8BB-535773D48449}")
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If Chargement Then Exit Sub
        ' Same pattern as CheckBox7: the CLSID forms the key name and a text label fills the
        ' default value.
        If CheckBox8.Checked = True Then
            CreateRegistryKey("*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}", "", "Start Menu Pin")
        Else
            ' Deletes the one key the load routine probes for this box.
            DeleteRegistryKey("*\shellex\ContextMenuHandlers\{a2a9545d-a0c2-42b4-9708-a0b2badd77c8}")
        End If
    End Sub
End Class
