Module mdlFormsInContainerHelper
    ''' <summary>
    ''' Hosts frmToEmbed inside ContnrCtrl, or inside the host's "Panel1" when none is given.
    ''' Earlier children of that container are disposed and cleared first.
    ''' </summary>
    Public Sub embedForm(ByVal frmHost As Form, ByVal frmToEmbed As Form, Optional ByVal ContnrCtrl As Control = Nothing)
        On Error GoTo err1

        Dim ErrDesc As String
        Dim ctrl As Control

        ' Embedded Form will not have a border.
        frmToEmbed.FormBorderStyle = FormBorderStyle.None
        ' Set TopLevel property to false in order to Add to Panel.
        frmToEmbed.TopLevel = False
        ' Lastly render the form visible.
        frmToEmbed.Visible = True
        ' Make form fit panel on parent form taking no account of it's Size or Location properties.
        frmToEmbed.Dock = DockStyle.Fill

        ' The test below is to add the embedded Tab to a Control designated by the user.
        ' If the user does not specify a control, then the default which is "Panel1" on the 
        ' host control will be used.
        If Not ContnrCtrl Is Nothing Then
            ' Embed a form into the specified cotainer control.
            ' First remove any existing children within this cotainer control.
            For i As Integer = ContnrCtrl.Controls.Count - 1 To 0 Step -1
                ctrl = ContnrCtrl.Controls(i)
                ctrl.Dispose()
            Next i
            ContnrCtrl.Controls.Clear()
            ' Then finally add the Tab to the cotainer .
            ContnrCtrl.Controls.Add(frmToEmbed)
        Else
            ' Embed a form into the default Containter control "Panel1".
            ' First remove any existing children within the host's control container "Panel1". 
            For i As Integer = frmHost.Controls("Panel1").Controls.Count - 1 To 0 Step -1
                ctrl = frmHost.Controls("Panel1").Controls(i)
                ctrl.Dispose()
            Next i
            frmHost.Controls("Panel1").Controls.Clear()
            ' Then finally add the Tab to the host's "Panel1" container.
            frmHost.Controls("Panel1").Controls.Add(frmToEmbed)
        End If

        Exit Sub
err1:
        ' ErrDesc is never assigned here. Nothing compares equal to "" in Visual Basic, so this
        ' branch is not taken.
        If ErrDesc <> "" Then
            MsgBox("Error in procedure : embedForm" & vbCrLf & ErrDesc, MsgBoxStyle.Exclamation, "embedForm")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : embedForm" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "embedForm")
        Else
            MsgBox("Error in procedure : embedForm" & vbCrLf, MsgBoxStyle.Exclamation, "embedForm")
        End If
    End Sub


    ' This function is called to assign specific UserControls to their Parent - Panel controls within the parent form
    ' Panel Control references are defined in this module.
    ' This method assumes that the UserControls are all Panel based and are residing on a tab page object.
    Public Sub LookForSpecialContainerControls(ByVal Container As Control)
        On Error GoTo err1

        Dim ErrDesc As String
        Dim ctrl As Control

        For Each ctrl In Container.Controls
            ' Assign to the Global TabControl object.
            If TypeOf (ctrl) Is TabControl And ctrl.Name = "TabControl" Then
                ctlMainTabCtl = ctrl
            Else
                If TypeOf (ctrl) Is TabPage Then
                    Select Case ctrl.Name
                        Case "tabOptions"
                            ' Only direct children of the tab page are checked. If several match,
                            ' the last one wins.
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "OptionPanel" Then
                                    ctlGlobalOptionsPanelCtl = CType(obj, Control)
                                End If
                            Next
                        Case "tabSnapshots"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "SnapshotPanel" Then
                                    ctlSnapShotPanelCtl = CType(obj, Control)
                                End If
                            Next
                        Case "tabProcUtil"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "ProcUtilPanel" Then
                                    ctlProcUtilPanel = CType(obj, Control)
                                End If
                            Next
                        Case "tabDiskUnit"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "DiskUnitPanel" Then
                                    ctlDiskUnitPanel = CType(obj, Control)
                                End If
                            Next
                        Case "tabDiskFamily"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "DiskFamilyPanel" Then
                                    ctlDiskFamilyPanel = CType(obj, Control)
                                End If
                            Next
                        Case "tabMix"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "MixPanel" Then
                                    ctlMixPanel = CType(obj, Control)
                                End If
                            Next
                        Case "tabCoreUse"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "CoreUsePanel" Then
                                    ctlCoreUsePanel = CType(obj, Control)
                                End If
                            Next
                        Case "tabIORate"
                            For Each obj As Object In ctrl.Controls
                                If TypeOf (obj) Is Panel And CType(obj, Control).Name = "IORatePanel" Then
                                    ctlIORatePanel = CType(obj, Control)
                                End If
                            Next
                    End Select
                End If
            End If
            ' The recursion reaches tab controls nested at any depth, and it also descends into
            ' the panels already found.
            If ctrl.HasChildren Then
                ' Recurse down through the children.
                LookForSpecialContainerControls(ctrl)
            End If
        Next

        Exit Sub
' Each recursive call has its own handler. After an error in a nested call the message is shown,
' that call returns, and the outer loop continues.
err1:
        If ErrDesc <> "" Then
            MsgBox("Error in procedure : LookForSpecialContainerControls" & vbCrLf & ErrDesc, MsgBoxStyle.Exclamation, "LookForSpecialContainerControls")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : LookForSpecialContainerControls" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "LookForSpecialContainerControls")
        Else
            MsgBox("Error in procedure : LookForSpecialContainerControls" & vbCrLf, MsgBoxStyle.Exclamation, "LookForSpecialContainerControls")
        End If
    End Sub
End Module
