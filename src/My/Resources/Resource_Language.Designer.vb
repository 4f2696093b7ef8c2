Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resource_Language
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Telephone_System_Manager.Resource_Language", GetType(Resource_Language).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The values are not valid..
        '''</summary>
        Friend Shared ReadOnly Property Check_Range_Invalid1() As String
            Get
                Return ResourceManager.GetString("Check_Range_Invalid1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to  is not valid.
        '''</summary>
        Friend Shared ReadOnly Property Check_Range_Invalid2() As String
            Get
                Return ResourceManager.GetString("Check_Range_Invalid2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The value of .
        '''</summary>
        Friend Shared ReadOnly Property Check_Range_Invalid3() As String
            Get
                Return ResourceManager.GetString("Check_Range_Invalid3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Connection to device error - GetData.
        '''</summary>
        Friend Shared ReadOnly Property Device_Connected_GetData() As String
            Get
                Return ResourceManager.GetString("Device_Connected_GetData", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_DirectCall_error_Button_OkText() As String
            Get
                Return ResourceManager.GetString("Form_DirectCall_error_Button_OkText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to One Switching action is still active! The Direct Call has to stop it.
        '''Do you really want to quit?.
        '''</summary>
        Friend Shared ReadOnly Property Form_DirectCall_quit_Button_OkText() As String
            Get
                Return ResourceManager.GetString("Form_DirectCall_quit_Button_OkText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to One Switching action is still active! The Direct Call has to stop it.
        '''Do you really want to quit?.
        '''</summary>
        Friend Shared ReadOnly Property Form_DirectCall_quit_Label_MessageText() As String
            Get
                Return ResourceManager.GetString("Form_DirectCall_quit_Label_MessageText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to waiting  for next Direct Call....
        '''</summary>
        Friend Shared ReadOnly Property Form_DirectCall_Waiting_Label_MessageText() As String
            Get
                Return ResourceManager.GetString("Form_DirectCall_Waiting_Label_MessageText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Button_Abbrechen_Text() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Button_Abbrechen_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Button_Save_Text() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Button_Save_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Display Mode.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Button_UserControl_DisplayMode_Text() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Button_UserControl_DisplayMode_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Software Language.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Software Language.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text_1() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Button_UserControl_SoftwareLanguage_Text_1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_Einstellungen_Me_Text() As String
            Get
                Return ResourceManager.GetString("Form_Einstellungen_Me_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No response from IPT device in bootloader mode..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_enter_bootloader_Warning_Msg() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_enter_bootloader_Warning_Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error occured while loading HEX file..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_openhexfile_Warning_Msg() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_openhexfile_Warning_Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_openhexfile_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_openhexfile_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_openhexfile_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_openhexfile_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Enter the path to new firmware HEX file..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_openhexfile_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_openhexfile_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_program_verify_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_program_verify_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_program_verify_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_program_verify_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Start programming the device firmware?.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_program_verify_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_program_verify_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_reset_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_reset_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_reset_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_reset_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Device firmware updated! Reset Device to continue..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_process_enum_reset_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_process_enum_reset_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error while programming.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_program_verify_Warning_Msg() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_program_verify_Warning_Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_translate_process_enum_bootloader_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Trying to enter device bootloader mode. This might take up to 25[s]. Bootloader app starts automatically after 10[s]. Reset Device to start programming mode..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_translate_process_enum_bootloader_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_translate_process_enum_bootloader_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Device firmware update is not possible without correct firmware version, hardware version and backup of settings ! 
        '''Please update firmware with appropriate Telephone System Manager version with a known firmware version ..
        '''</summary>
        Friend Shared ReadOnly Property Form_FirmwareUpdate_Warning_Label_Text() As String
            Get
                Return ResourceManager.GetString("Form_FirmwareUpdate_Warning_Label_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_Language_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_Language_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_Language_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_Language_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Language.
        '''</summary>
        Friend Shared ReadOnly Property Form_Language_UserControl_Menu_Einstellungen1_Text() As String
            Get
                Return ResourceManager.GetString("Form_Language_UserControl_Menu_Einstellungen1_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Assign participants.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonAssignParticipants_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonAssignParticipants_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to General settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonGeneralSettings_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonGeneralSettings_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Get or Set device values.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonGet_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonGet_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Get / Set.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonGet_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonGet_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Menu.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonMenu_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonMenu_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Help.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonMenuHelp_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonMenuHelp_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonNew_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonNew_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Open.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonOpen_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonOpen_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Resize table.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonResize_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonResize_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSave_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSave_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Service.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonService_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonService_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Remove last line.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesMinus_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesMinus_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Switching.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesMinus_Switching_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesMinus_Switching_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to There is only max. 10 switching commands for each Participant allowed. 
        '''.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesPlus_Click_max10SwitchingCommands() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesPlus_Click_max10SwitchingCommands", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The IPT2 has only memory for max. 200 Participants!.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesPlus_Click_max200Participants() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesPlus_Click_max200Participants", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add new application and resize the table.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesPlus_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesPlus_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Add a new line for another switching command.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSuitesPlus_Switching_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSuitesPlus_Switching_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Switching commands.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonSwitchingCommands_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonSwitchingCommands_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transfer data from/to PC..
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonTransfer_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonTransfer_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transfer.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonTransfer_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonTransfer_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Close window.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonWindowClose_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonWindowClose_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Windows size.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonWindowFull_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonWindowFull_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Windows minimize.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ButtonWindowTask_SetToolTip_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ButtonWindowTask_SetToolTip_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current configuration file has not been saved!
        '''Do you want to save it now?.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_CloseForm_Warning_Msg() As String
            Get
                Return ResourceManager.GetString("Form_Main_CloseForm_Warning_Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Direct call.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_DirectCallToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_DirectCallToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Exit.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ExitToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ExitToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Factory Reset.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_FactoryResetToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_FactoryResetToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Firmware update.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_FirmwareUpdateToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_FirmwareUpdateToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Get data.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_GetToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_GetToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Help.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_HelpToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_HelpToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_InfoToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_InfoToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dialing the number.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_Label_DialingNumber_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_Label_DialingNumber_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Last change:.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_LabelLastChange_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_LabelLastChange_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Participants.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_LabelRowsParticipant_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_LabelRowsParticipant_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Switching.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_LabelRowsSwitching_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_LabelRowsSwitching_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Language.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_LanguageToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_LanguageToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Language.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_LanguageToolStripMenuItem_Text1() As String
            Get
                Return ResourceManager.GetString("Form_Main_LanguageToolStripMenuItem_Text1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_NewToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_NewToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Open Configuration file.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_OpenFileDialogConfig_Title() As String
            Get
                Return ResourceManager.GetString("Form_Main_OpenFileDialogConfig_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Open new firmware file.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_OpenFileDialogFirmware_Title() As String
            Get
                Return ResourceManager.GetString("Form_Main_OpenFileDialogFirmware_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Open....
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_OpenToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_OpenToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Printer Error.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_PrintDocument_Error() As String
            Get
                Return ResourceManager.GetString("Form_Main_PrintDocument_Error", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Date:.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_PrintParticipant_InfoText() As String
            Get
                Return ResourceManager.GetString("Form_Main_PrintParticipant_InfoText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Save as....
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_SaveAsToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_SaveAsToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Save Configuration file as ....
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_SaveFileDialogConfig_Title() As String
            Get
                Return ResourceManager.GetString("Form_Main_SaveFileDialogConfig_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_SaveToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_SaveToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_SettingsToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_SettingsToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_SettingsToolStripMenuItem_Text1() As String
            Get
                Return ResourceManager.GetString("Form_Main_SettingsToolStripMenuItem_Text1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to There is only max. 10 switching commands for each application allowed..
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_TextBoxSuites_Action_max10SwitchingCommands() As String
            Get
                Return ResourceManager.GetString("Form_Main_TextBoxSuites_Action_max10SwitchingCommands", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Help-file not found.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ToolStripMenuItemHelp_Click_Error_MessageText() As String
            Get
                Return ResourceManager.GetString("Form_Main_ToolStripMenuItemHelp_Click_Error_MessageText", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print: Participant.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ToolStripMenuItemPrintParticipant_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ToolStripMenuItemPrintParticipant_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print: Settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ToolStripMenuItemPrintSettings_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ToolStripMenuItemPrintSettings_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Print: Switching command.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_ToolStripMenuItemPrintSwitching_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_ToolStripMenuItemPrintSwitching_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transfer.
        '''</summary>
        Friend Shared ReadOnly Property Form_Main_TransferToolStripMenuItem_Text() As String
            Get
                Return ResourceManager.GetString("Form_Main_TransferToolStripMenuItem_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_Button_No_Text() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_Button_No_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Retry.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_Button_Retry_Text() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_Button_Retry_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Yes.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_Button_Yes_Text() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_Button_Yes_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Factory reset the device?.
        '''</summary>
        Friend Shared ReadOnly Property Form_Messagebox_factoryReset_readall() As String
            Get
                Return ResourceManager.GetString("Form_Messagebox_factoryReset_readall", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_Pin_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_Pin_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid pin no.&lt;4 is not allowed&gt;..
        '''</summary>
        Friend Shared ReadOnly Property Form_Pin_Button_Ok_Click_InvalidPINNo() As String
            Get
                Return ResourceManager.GetString("Form_Pin_Button_Ok_Click_InvalidPINNo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_Pin_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_Pin_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pin.
        '''</summary>
        Friend Shared ReadOnly Property Form_Pin_Label_Pin_Text() As String
            Get
                Return ResourceManager.GetString("Form_Pin_Label_Pin_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pin:.
        '''</summary>
        Friend Shared ReadOnly Property Form_pin_pin_Text() As String
            Get
                Return ResourceManager.GetString("Form_pin_pin_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Access with Pin.
        '''</summary>
        Friend Shared ReadOnly Property Form_Pin_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_Pin_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Existing Project.
        '''</summary>
        Friend Shared ReadOnly Property Form_Project_Button_ExistingProject_Text() As String
            Get
                Return ResourceManager.GetString("Form_Project_Button_ExistingProject_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New Project.
        '''</summary>
        Friend Shared ReadOnly Property Form_Project_Button_NewProject_Text() As String
            Get
                Return ResourceManager.GetString("Form_Project_Button_NewProject_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Start.
        '''</summary>
        Friend Shared ReadOnly Property Form_Project_UserControl_Menu_Einstellungen1_Text() As String
            Get
                Return ResourceManager.GetString("Form_Project_UserControl_Menu_Einstellungen1_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unexpected error..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_catch_msg1() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_catch_msg1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Change Pin.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_ChangePin_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_ChangePin_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid Key-High value..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_CheckAll_KZ_Invalid() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_CheckAll_KZ_Invalid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check all Participants.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_CheckBoxParticipant_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_CheckBoxParticipant_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check all Settings.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_CheckBoxSettings_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_CheckBoxSettings_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check all Switching commands.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_CheckBoxSwitchingCommands_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_CheckBoxSwitchingCommands_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Factory Reset.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_FactoryReset_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_FactoryReset_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Firmware Update.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_FirmwareUpdate_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_FirmwareUpdate_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_GetTwinbus_Button_Cancel_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_GetTwinbus_Button_Cancel_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Read Twin Bus.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_GetTwinbus_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_GetTwinbus_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to PIN&lt;1234&gt; verified? Switch phone to setup mode and press OK to continue..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_Init_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_Init_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Transfer data from/to PC.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_Label_Status_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_Label_Status_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Read all.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_ReadAll_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_ReadAll_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_changepin_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_changepin_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Please enter a new 4-digit pin: (between 1000 an 9999) 
        '''Note: A pin less than 10000 will set the pin to 0! (for IPT1)..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_changepin_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_changepin_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Change Pin.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_changepin_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_changepin_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to OK.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_factoryreset_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_factoryreset_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_factoryreset_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_factoryreset_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Factory Reset.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_factoryreset_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_factoryreset_UserControl_Menu_Einstellungen1_Title"& _ 
                        "", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_firmwareupdate_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_firmwareupdate_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_firmwareupdate_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_firmwareupdate_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Firmware Update - Phone off-hook.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_firmwareupdate_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_firmwareupdate_UserControl_Menu_Einstellungen1_T"& _ 
                        "itle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to OK.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_gettwinbus_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_gettwinbus_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_gettwinbus_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_gettwinbus_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Reading not ready.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_gettwinbus_Label_Status_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_gettwinbus_Label_Status_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Read Twin Bus.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_gettwinbus_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_gettwinbus_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_else_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_else_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_else_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_else_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Read  Phone Data.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_else_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_else_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Read Twin Bus.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_read_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_read_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_sync_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_sync_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sync with device...
        '''Please wait until sync is finished..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_sync_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_sync_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Sync Phone.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_sync_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_sync_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphone_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphone_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check the phone now...
        '''Starting test phone state...
        '''Make sure the handset is on-hook and press OK to continue..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphone_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphone_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test Phone.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphone_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphone_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphonerelease_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphonerelease_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Check the phone now...
        '''To restart test phone state, press release and confirm with OK ..
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphonerelease_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphonerelease_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test Phone.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testphonerelease_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testphonerelease_UserControl_Menu_Einstellungen1_"& _ 
                        "Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testswact_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testswact_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Checking the switching actor relays for participant Index:&lt;Participant Index&gt;
        '''Check the RELAIS-State!.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testswact_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testswact_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test the Switching Actor.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_testswact_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_testswact_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ok.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_write_Button_Ok_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_write_Button_Ok_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for device connection...
        '''.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_write_Label_Message_Text() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_write_Label_Message_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Write Phone Data.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_translate_process_write_UserControl_Menu_Einstellungen1_Title() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_translate_process_write_UserControl_Menu_Einstellungen1_Title", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Write All.
        '''</summary>
        Friend Shared ReadOnly Property Form_TransferData_WriteAll_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Form_TransferData_WriteAll_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Close.
        '''</summary>
        Friend Shared ReadOnly Property Form_Willkommen_ButtonClose_Text() As String
            Get
                Return ResourceManager.GetString("Form_Willkommen_ButtonClose_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Connected device version is not supported by this software version! The IPT device will only be supported in version 1.40.
        '''</summary>
        Friend Shared ReadOnly Property Form_Willkommen_LabelConnectedDeviceVersion_Text() As String
            Get
                Return ResourceManager.GetString("Form_Willkommen_LabelConnectedDeviceVersion_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Connected devices BOOTLOADER firmware is &lt;1.20&gt;! This version is only supported by this &quot;Telephone System Manager&quot; software until including version 1.36. Please update the devices bootloader firmware to &gt;1.20&lt;!.
        '''</summary>
        Friend Shared ReadOnly Property Form_Willkommen_LabelDeviceVersionBootloader_Text() As String
            Get
                Return ResourceManager.GetString("Form_Willkommen_LabelDeviceVersionBootloader_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Connected &lt;hardware generation label&gt; Hardware version &quot;V1.2&quot; detected but no Hardware connected! Make sure to use hardware version &gt;V1.3&lt; with the connected device.
        '''</summary>
        Friend Shared ReadOnly Property Form_Willkommen_LabelDeviceVersionHW_Text() As String
            Get
                Return ResourceManager.GetString("Form_Willkommen_LabelDeviceVersionHW_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Connected device version is &lt;1.43&gt;! The device firmware will be supported by this software version from &lt;2.00&gt; on..
        '''</summary>
        Friend Shared ReadOnly Property Form_Willkommen_LabelDeviceVersionSW_Text() As String
            Get
                Return ResourceManager.GetString("Form_Willkommen_LabelDeviceVersionSW_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The COM_DEVICE has been opened.
        '''</summary>
        Friend Shared ReadOnly Property MyClasses_device_connected_info() As String
            Get
                Return ResourceManager.GetString("MyClasses_device_connected_info", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The language has been changed.
        '''</summary>
        Friend Shared ReadOnly Property Program_culture_Warning_Msg() As String
            Get
                Return ResourceManager.GetString("Program_culture_Warning_Msg", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to unkown.
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjectName_unkown() As String
            Get
                Return ResourceManager.GetString("Program_ProjectName_unkown", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Project has been changed.
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjectNew_ProjectChanged() As String
            Get
                Return ResourceManager.GetString("Program_ProjectNew_ProjectChanged", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error occured while accessing the config. file. No permission to load the file..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjectOpen_ConfighresultFILE_CAN_NOT_READ() As String
            Get
                Return ResourceManager.GetString("Program_ProjectOpen_ConfighresultFILE_CAN_NOT_READ", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Program working directory not found..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjectOpen_ConfighresultFILE_NOT_FOUND() As String
            Get
                Return ResourceManager.GetString("Program_ProjectOpen_ConfighresultFILE_NOT_FOUND", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error occured while opening file. XML file format not correct..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjectOpen_ConfighresultREAD_XML_ERROR() As String
            Get
                Return ResourceManager.GetString("Program_ProjectOpen_ConfighresultREAD_XML_ERROR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error occured while writing to file. No permission to save the file..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjektSave_ConfighresultFILE_CAN_NOT_WRITE() As String
            Get
                Return ResourceManager.GetString("Program_ProjektSave_ConfighresultFILE_CAN_NOT_WRITE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Configuration file has been succesfully saved..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjektSave_ConfighresultOK() As String
            Get
                Return ResourceManager.GetString("Program_ProjektSave_ConfighresultOK", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error occured while creating XML file..
        '''</summary>
        Friend Shared ReadOnly Property Program_ProjektSave_ConfighresultWRITE_XML_ERROR() As String
            Get
                Return ResourceManager.GetString("Program_ProjektSave_ConfighresultWRITE_XML_ERROR", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The adapter is not in setup mode. Enter setup mode and press OK..
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_adapter_not_in_setup_mode() As String
            Get
                Return ResourceManager.GetString("Receive_Error_adapter_not_in_setup_mode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 7.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_command_unknown() As String
            Get
                Return ResourceManager.GetString("Receive_Error_command_unknown", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 10.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_device_is_still_offhook() As String
            Get
                Return ResourceManager.GetString("Receive_Error_device_is_still_offhook", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 9.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_device_is_still_onhook() As String
            Get
                Return ResourceManager.GetString("Receive_Error_device_is_still_onhook", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 82.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_E2116() As String
            Get
                Return ResourceManager.GetString("Receive_Error_E2116", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to &lt;Null&gt;.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_filelength_incompatible() As String
            Get
                Return ResourceManager.GetString("Receive_Error_filelength_incompatible", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 11.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_flash_error() As String
            Get
                Return ResourceManager.GetString("Receive_Error_flash_error", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 0001.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_general_error() As String
            Get
                Return ResourceManager.GetString("Receive_Error_general_error", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 19.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_index_number_overflow() As String
            Get
                Return ResourceManager.GetString("Receive_Error_index_number_overflow", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 17.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_index_of_participant_or_switching_act_does_not_exist() As String
            Get
                Return ResourceManager.GetString("Receive_Error_index_of_participant_or_switching_act_does_not_exist", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 4.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_invalid_pin_value() As String
            Get
                Return ResourceManager.GetString("Receive_Error_invalid_pin_value", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 13.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_not_allowed_in_this_state() As String
            Get
                Return ResourceManager.GetString("Receive_Error_not_allowed_in_this_state", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 2.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_parameter_has_wrong_value() As String
            Get
                Return ResourceManager.GetString("Receive_Error_parameter_has_wrong_value", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 5.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_phone_not_found() As String
            Get
                Return ResourceManager.GetString("Receive_Error_phone_not_found", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 3.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_pin_invalid() As String
            Get
                Return ResourceManager.GetString("Receive_Error_pin_invalid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 6.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_pin_is_still_verified() As String
            Get
                Return ResourceManager.GetString("Receive_Error_pin_is_still_verified", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 1.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_pin_needed() As String
            Get
                Return ResourceManager.GetString("Receive_Error_pin_needed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 100 &lt;Pin not bypassed&gt;.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_setup_could_not_be_left() As String
            Get
                Return ResourceManager.GetString("Receive_Error_setup_could_not_be_left", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 8.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_setup_not_entered() As String
            Get
                Return ResourceManager.GetString("Receive_Error_setup_not_entered", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 14.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_size_too_large() As String
            Get
                Return ResourceManager.GetString("Receive_Error_size_too_large", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 12.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_start_writing_without_initialiting() As String
            Get
                Return ResourceManager.GetString("Receive_Error_start_writing_without_initialiting", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 18.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_testing_switching_actor_failed() As String
            Get
                Return ResourceManager.GetString("Receive_Error_testing_switching_actor_failed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 15.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_timeout_occured() As String
            Get
                Return ResourceManager.GetString("Receive_Error_timeout_occured", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 16.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_Transfererror() As String
            Get
                Return ResourceManager.GetString("Receive_Error_Transfererror", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 112.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_twinbus_telegram_failed() As String
            Get
                Return ResourceManager.GetString("Receive_Error_twinbus_telegram_failed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 20.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_unknown_structure() As String
            Get
                Return ResourceManager.GetString("Receive_Error_unknown_structure", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 82.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_writing_still_in_progress() As String
            Get
                Return ResourceManager.GetString("Receive_Error_writing_still_in_progress", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 81.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Error_wrong_checksum() As String
            Get
                Return ResourceManager.GetString("Receive_Error_wrong_checksum", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 50.
        '''</summary>
        Friend Shared ReadOnly Property Receive_Timeout_ProgramMsgBox() As String
            Get
                Return ResourceManager.GetString("Receive_Timeout_ProgramMsgBox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Programm Error: - 11.
        '''</summary>
        Friend Shared ReadOnly Property Receive_unknownCmd_ProgramMsgBox() As String
            Get
                Return ResourceManager.GetString("Receive_unknownCmd_ProgramMsgBox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to device_connected.
        '''</summary>
        Friend Shared ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid parameter value in telegram! Create telegram failed..
        '''</summary>
        Friend Shared ReadOnly Property SwitchingCommands_GetOne_InvalidParameter() As String
            Get
                Return ResourceManager.GetString("SwitchingCommands_GetOne_InvalidParameter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Verify the Telegramlist..
        '''</summary>
        Friend Shared ReadOnly Property Telegram_VERIFY_LIST_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("Telegram_VERIFY_LIST_Form_Messagebox", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Device connected.
        '''</summary>
        Friend Shared ReadOnly Property Usb_Init_connected() As String
            Get
                Return ResourceManager.GetString("Usb_Init_connected", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Device not connected! The device will connect automatically if possible..
        '''</summary>
        Friend Shared ReadOnly Property Usb_Init_not_connected() As String
            Get
                Return ResourceManager.GetString("Usb_Init_not_connected", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid date time value.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_AssignParticipants_DataGridView1_CellClick_Column_Test_Invalid() As String
            Get
                Return ResourceManager.GetString("UserControl_AssignParticipants_DataGridView1_CellClick_Column_Test_Invalid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Multiframe/Multilight photo function.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Lb_EE_KF_EVS_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Lb_EE_KF_EVS_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delay for switching the lights automatically on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Lb_EE_KF_SAK_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Lb_EE_KF_SAK_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Alarm reset.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Lb_EE_KF_SKA_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Lb_EE_KF_SKA_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The short command break function.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Lb_EE_KF_SZS_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Lb_EE_KF_SZS_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Rb_EE_KF_SAK_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Rb_EE_KF_SAK_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Rb_EE_KF_SAK_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Rb_EE_KF_SAK_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Rb_EE_KF_SKA_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Rb_EE_KF_SKA_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_1_Rb_EE_KF_SKA_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_1_Rb_EE_KF_SKA_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Telephone time key request.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_2_Lb_EE_KF_KZT_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_2_Lb_EE_KF_KZT_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Number of pulses - adjusting the timeout.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_2_Lb_EE_KF_TOF_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_2_Lb_EE_KF_TOF_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_2_Rb_EE_KF_TOF_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_2_Rb_EE_KF_TOF_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_2_Rb_EE_KF_TOF_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_2_Rb_EE_KF_TOF_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Time between individual dialing keys after pulse detection.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Lb_EE_KF_TOA_new_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Lb_EE_KF_TOA_new_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Speed dial with telephone time key - analyzing time.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Lb_EE_KF_TOA_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Lb_EE_KF_TOA_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Rb_EE_KF_TOA_new_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Rb_EE_KF_TOA_new_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Rb_EE_KF_TOA_new_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Rb_EE_KF_TOA_new_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Rb_EE_KF_TOA_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Rb_EE_KF_TOA_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_3_Rb_EE_KF_TOA_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_3_Rb_EE_KF_TOA_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dial number - end signal.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_4_Lb_EE_KF_PZB_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_4_Lb_EE_KF_PZB_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Start signal for dialing.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_4_Lb_EE_KF_PZF_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_4_Lb_EE_KF_PZF_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Switching command - end signal.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_4_Lb_EE_KF_SZB_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_4_Lb_EE_KF_SZB_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Start signal for the switching command.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_4_Lb_EE_KF_SZF_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_4_Lb_EE_KF_SZF_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Time limit for outgoing calls.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_AOT_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_AOT_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Redial pause.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_MBZ_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_MBZ_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Handset microphone sensitivity.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_MHS_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_MHS_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Redial criterion.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_MRZ_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_MRZ_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Handset input volume.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_NAE_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_NAE_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Output volume of transmitter.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_VOD_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_VOD_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ringing time.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Lb_EE_KF_VOT_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Lb_EE_KF_VOT_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_AOT_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_AOT_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_AOT_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_AOT_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_MHS_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_MHS_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_MHS_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_MHS_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to off.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_NAE_off_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_NAE_off_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to on.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_5_Rb_EE_KF_NAE_on_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_5_Rb_EE_KF_NAE_on_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid current pin &lt;4 digit is not allowed&gt;..
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Button_Change_Click_InvalidCurrentPIN() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Button_Change_Click_InvalidCurrentPIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid new pin &lt;4 digit is not allowed&gt;..
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Button_Change_Click_InvalidNewPIN() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Button_Change_Click_InvalidNewPIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid repeat pin &lt;4 digit is not allowed&gt;..
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Button_Change_Click_InvalidRepeatPIN() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Button_Change_Click_InvalidRepeatPIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New pin&lt;%1&gt; and repeat pin&lt;%2&gt; different..
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Button_Change_Click_NewPinAndRepeatPINnotEqual() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Button_Change_Click_NewPinAndRepeatPINnotEqual", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Change Pin.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Button_Change_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Button_Change_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Current Pin no. &lt;1234&gt;.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Label_Pin_Current_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Label_Pin_Current_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to New Pin no. &lt;0000&gt;.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Label_Pin_New_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Label_Pin_New_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Repeat new Pin no. &lt;0000&gt;.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_8_Label_Pin_Repeat_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_8_Label_Pin_Repeat_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Function setting.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_1_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_1_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Telephone settings.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_2_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_2_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Pulse Settings.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_3_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_3_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Speed dial Time.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_4_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_4_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Duration.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_5_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_5_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dial Prefix.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_6_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_6_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Dial End Sign.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_7_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_7_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Edit Pin.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_8_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_8_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Twin-Bus.
        '''</summary>
        Friend Shared ReadOnly Property UserControl_Settings_Button_UserControl_Settings_9_Text() As String
            Get
                Return ResourceManager.GetString("UserControl_Settings_Button_UserControl_Settings_9_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Speed dial and Applications.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_Button_DialNumber_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_Button_DialNumber_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Info.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_Button_Info_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_Button_Info_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_Button_Test_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_Button_Test_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonDelete_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonDelete_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonName_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonName_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MF-Contact / LS-number.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonSwitchingContact_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonSwitchingContact_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Active.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonTableActive_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonTableActive_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonTableNo_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonTableNo_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to TeachIn.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderParticipants_ButtonTeachIn_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderParticipants_ButtonTeachIn_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Description.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderSwitching_ButtonTableDescription_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderSwitching_ButtonTableDescription_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderSwitching_ButtonTableNo_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderSwitching_ButtonTableNo_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Parameter.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderSwitching_ButtonTableParameter_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderSwitching_ButtonTableParameter_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test.
        '''</summary>
        Friend Shared ReadOnly Property UserControllTableHeaderSwitching_ButtonTableTest_Text() As String
            Get
                Return ResourceManager.GetString("UserControllTableHeaderSwitching_ButtonTableTest_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Invalid speed dial &lt;16 digit are not allowed&gt;..
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowParticipant_DialNumber_Invalid() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowParticipant_DialNumber_Invalid", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to delete teach-in signal.
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowParticipants_Button_Delete_Click_DeleteTeachInSignal() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowParticipants_Button_Delete_Click_DeleteTeachInSignal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Delete.
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowParticipants_Button_Delete_Text() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowParticipants_Button_Delete_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to TeachIn.
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowParticipants_Button_TeachIn_Text() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowParticipants_Button_TeachIn_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test.
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowParticipants_Button_Test_Text() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowParticipants_Button_Test_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Test.
        '''</summary>
        Friend Shared ReadOnly Property UserControlTableRowSwitching_Button_Test_Text() As String
            Get
                Return ResourceManager.GetString("UserControlTableRowSwitching_Button_Test_Text", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Firmware version not compatible! Update needed!.
        '''</summary>
        Friend Shared ReadOnly Property waitfor_ACK_GFVERS_firmware_update_needed() As String
            Get
                Return ResourceManager.GetString("waitfor_ACK_GFVERS_firmware_update_needed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Waiting for phone connection....
        '''</summary>
        Friend Shared ReadOnly Property waitfor_ACK_PHONE_Form_Messagebox() As String
            Get
                Return ResourceManager.GetString("waitfor_ACK_PHONE_Form_Messagebox", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
