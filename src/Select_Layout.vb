Imports AutoCreatCode.Code_ADC
Imports AutoCreatCode.Code_BKP
Imports AutoCreatCode.Code_CAN
Imports AutoCreatCode.Code_CEC
Imports AutoCreatCode.Code_DMA
Imports AutoCreatCode.Code_EXTI
Imports AutoCreatCode.Code_FLASH
Imports AutoCreatCode.Code_GPIO
Imports AutoCreatCode.Code_I2C
Imports AutoCreatCode.Code_IWDG
Imports AutoCreatCode.Code_PWR
Imports AutoCreatCode.Code_RCC
Imports AutoCreatCode.Code_RTC
Imports AutoCreatCode.Code_SPI_I2S
Imports AutoCreatCode.Code_TIM
Imports AutoCreatCode.Code_USART
Imports AutoCreatCode.Code_WWDG
Imports AutoCreatCode.Code_CRC
Imports AutoCreatCode.Code_DBGMCU
Imports AutoCreatCode.Code_DAC
Imports AutoCreatCode.Code_SDIO
Imports AutoCreatCode.Code_FSMC
''' <summary>
''' Routes a tree selection to the matching layout routine for each peripheral. When the peripheral
''' itself is chosen, its function table is filled instead. The Layout_ routines come from the Code_
''' modules imported above.
''' </summary>
Module Select_Layout
    ''' <summary>
    ''' Opaque colour (alpha 255) with red 192, green 192 and blue 255. It is public so other
    ''' modules can share the one value.
    ''' </summary>
    Public My_Color As System.Drawing.Color = Color.FromArgb(255, 192, 192, 255)


    '设置表格
    Public Sub TopTreeView_Tips()
        ' Shows the selected peripheral's functions as a numbered table. The list is placed at a
        ' fixed rectangle, 544 by 327 pixels at (341, 12), on every call.
        MainForm.ListView1.Bounds = New System.Drawing.Rectangle(New System.Drawing.Point(341, 12), New System.Drawing.Size(544, 327))
        ' Clear removes the columns as well as the rows, so the three columns below are added
        ' again on every call. Without Clear, each call would append another set of columns and
        ' another copy of the rows.
        MainForm.ListView1.Clear()
        ' Visible is forced on so the table appears even if it was hidden before this call.
        MainForm.ListView1.Visible = True
        ' Columns and grid lines only show in Details view, so this must be set for the table to
        ' read as a table.
        MainForm.ListView1.View = View.Details '设置表格形式
        MainForm.ListView1.LabelEdit = False
        MainForm.ListView1.AllowColumnReorder = False
        MainForm.ListView1.CheckBoxes = False
        ' The header text asks the user to double-click a function. Full-row selection lets a
        ' click on any cell, including the description, select that row.
        MainForm.ListView1.FullRowSelect = True
        MainForm.ListView1.GridLines = True
        ' No sorting keeps the rows in child order, so the number column stays in step with the
        ' tree indices.
        MainForm.ListView1.Sorting = SortOrder.None
        MainForm.ListView1.Columns.Add("序号", 40, HorizontalAlignment.Left)
        MainForm.ListView1.Columns.Add("函数名", 200, HorizontalAlignment.Left)
        ' A width of -2 sizes this last column to its header and lets it take the remaining width.
        ' With 40 and 200 already used, the description column gets about 304 of the 544 pixels,
        ' less borders and any scrollbar.
        MainForm.ListView1.Columns.Add("描述(双击下面函数可快速跳转)", -2, HorizontalAlignment.Left)

        Dim mt As New TreeNode
        ' SelectedNode must not be Nothing here, because reading Nodes from it would throw. Each
        ' child of the selected peripheral node becomes one row, in tree order. A node with no
        ' children gives an empty table with only the headers.
        For Each mt In MainForm.TreeView1.SelectedNode.Nodes
            '表格信息
            Dim item As New ListViewItem
            ' Index is zero-based and is converted to text, so the first function shows 0 and the
            ' fifth shows 4.
            item.Text = mt.Index
            ' CheckBoxes is turned off above, so this check state is never displayed.
            item.Checked = True
            ' The child's Name fills the function-name column and its Text fills the description
            ' column. Tree nodes therefore have to carry the function name in Name and the
            ' description in Text.
            item.SubItems.Add(mt.Name)
            item.SubItems.Add(mt.Text)
            MainForm.ListView1.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' s is compared with each Case string. The peripheral name shows the function table, and a
    ''' function name shows that function's layout. A string with no matching Case falls through,
    ''' because there is no Case Else, and leaves the display unchanged.
    ''' </summary>
    Public Sub Select_Layout_ADC(ByVal s As String)
        ' Select Case evaluates s once and compares it with each Case string from the top until
        ' one matches, and only that branch runs. Comparison follows the project's Option Compare
        ' setting. Under the default Binary setting the match is exact and case-sensitive, so
        ' "adc_init" matches nothing. A Nothing argument matches none of these names and also
        ' falls through.
        Select Case s
            ' TopTreeView_Tips does not use s. It lists the children of whatever node TreeView1
            ' has selected, so the "ADC" node must be the selected one when this case runs.
            Case "ADC"
                TopTreeView_Tips()
            ' Each function case calls a Layout_ routine that takes no arguments, so nothing from
            ' s is passed on and the case label alone picks the routine. In every ADC case the
            ' label is the routine's name without its Layout_ prefix, so ADC_AnalogWatchdogCmd
            ' leads to Layout_ADC_AnalogWatchdogCmd.
            Case "ADC_AnalogWatchdogCmd"
                Layout_ADC_AnalogWatchdogCmd()
            Case "ADC_AnalogWatchdogSingleChannelConfig"
                Layout_ADC_AnalogWatchdogSingleChannelConfig()
            Case "ADC_AnalogWatchdogThresholdsConfig"
                Layout_ADC_AnalogWatchdogThresholdsConfig()
            Case "ADC_AutoInjectedConvCmd"
                Layout_ADC_AutoInjectedConvCmd()
            Case "ADC_ClearFlag"
                Layout_ADC_ClearFlag()
            Case "ADC_ClearITPendingBit"
                Layout_ADC_ClearITPendingBit()
            Case "ADC_Cmd"
                Layout_ADC_Cmd()
            Case "ADC_DeInit"
                Layout_ADC_DeInit()
            Case "ADC_DiscModeChannelCountConfig"
                Layout_ADC_DiscModeChannelCountConfig()
            Case "ADC_DiscModeCmd"
                Layout_ADC_DiscModeCmd()
            Case "ADC_DMACmd"
                Layout_ADC_DMACmd()
            Case "ADC_ExternalTrigConvCmd"
                Layout_ADC_ExternalTrigConvCmd()
            Case "ADC_ExternalTrigInjectedConvCmd"
                Layout_ADC_ExternalTrigInjectedConvCmd()
            Case "ADC_ExternalTrigInjectedConvConfig"
                Layout_ADC_ExternalTrigInjectedConvConfig()
            Case "ADC_GetCalibrationStatus"
                Layout_ADC_GetCalibrationStatus()
            Case "ADC_GetConversionValue"
                Layout_ADC_GetConversionValue()
            Case "ADC_GetDualModeConversionValue"
                Layout_ADC_GetDualModeConversionValue()
            Case "ADC_GetFlagStatus"
                Layout_ADC_GetFlagStatus()
            Case "ADC_GetInjectedConversionValue"
                Layout_ADC_GetInjectedConversionValue()
            Case "ADC_GetITStatus"
                Layout_ADC_GetITStatus()
            Case "ADC_GetResetCalibrationStatus"
                Layout_ADC_GetResetCalibrationStatus()
            Case "ADC_GetSoftwareStartConvStatus"
                Layout_ADC_GetSoftwareStartConvStatus()
            Case "ADC_GetSoftwareStartInjectedConvCmdStatus"
                Layout_ADC_GetSoftwareStartInjectedConvCmdStatus()
            ' The 36 ADC function cases are in alphabetical order, ignoring letter case, so
            ' ADC_Init comes after ADC_GetSoftwareStartInjectedConvCmdStatus and before
            ' ADC_InjectedChannelConfig. Each name appears once, so this order only helps reading
            ' and does not change which routine runs.
            Case "ADC_Init"
                Layout_ADC_Init()
            Case "ADC_InjectedChannelConfig"
                Layout_ADC_InjectedChannelConfig()
            Case "ADC_InjectedDiscModeCmd"
                Layout_ADC_InjectedDiscModeCmd()
            Case "ADC_InjectedSequencerLengthConfig"
                Layout_ADC_InjectedSequencerLengthConfig()
            Case "ADC_ITConfig"
                Layout_ADC_ITConfig()
            Case "ADC_RegularChannelConfig"
                Layout_ADC_RegularChannelConfig()
            Case "ADC_ResetCalibration"
                Layout_ADC_ResetCalibration()
            Case "ADC_SetInjectedOffset"
                Layout_ADC_SetInjectedOffset()
            Case "ADC_SoftwareStartConvCmd"
                Layout_ADC_SoftwareStartConvCmd()
            Case "ADC_SoftwareStartInjectedConvCmd"
                Layout_ADC_SoftwareStartInjectedConvCmd()
            Case "ADC_StartCalibration"
                Layout_ADC_StartCalibration()
            Case "ADC_StructInit"
                Layout_ADC_StructInit()
            Case "ADC_TempSensorVrefintCmd"
                ' Giving another ADC function a layout takes a Case with its exact name and a
                ' Layout_ routine of the matching name. A name left out here falls through with no
                ' visible effect, the same as an unknown string.
                Layout_ADC_TempSensorVrefintCmd()
        End Select
    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the BKP functions.
    ''' </summary>
    Public Sub Select_Layout_BKP(ByVal s As String)
        ' This block knows only BKP names, 12 function cases plus "BKP". Passing "ADC_Init" here
        ' matches nothing and does nothing, so the caller has to pick the dispatcher by peripheral
        ' before passing the name.
        Select Case s
            Case "BKP"
                TopTreeView_Tips()
            Case "BKP_ClearFlag"
                Layout_BKP_ClearFlag()
            Case "BKP_ClearITPendingBit"
                Layout_BKP_ClearITPendingBit()
            Case "BKP_DeInit"
                Layout_BKP_DeInit()
            Case "BKP_GetFlagStatus"
                Layout_BKP_GetFlagStatus()
            Case "BKP_GetITStatus"
                Layout_BKP_GetITStatus()
            Case "BKP_ITConfig"
                Layout_BKP_ITConfig()
            Case "BKP_ReadBackupRegister"
                ' Labels must match character for character, including capitals inside a name.
                ' "BKP_RTCOutputConfig" keeps RTC in capitals, so under case-sensitive comparison
                ' "BKP_RtcOutputConfig" would fall through.
                Layout_BKP_ReadBackupRegister()
            Case "BKP_RTCOutputConfig"
                Layout_BKP_RTCOutputConfig()
            Case "BKP_SetRTCCalibrationValue"
                Layout_BKP_SetRTCCalibrationValue()
            Case "BKP_TamperPinCmd"
                Layout_BKP_TamperPinCmd()
            Case "BKP_TamperPinLevelConfig"
                Layout_BKP_TamperPinLevelConfig()
            Case "BKP_WriteBackupRegister"
                Layout_BKP_WriteBackupRegister()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the CAN functions.
    ''' </summary>
    Public Sub Select_Layout_CAN(ByVal s As String)
        ' CAN has 24 function cases, from CAN_CancelTransmit to CAN_WakeUp. Some names share a
        ' prefix, such as CAN_Transmit and CAN_TransmitStatus. Select Case compares whole strings,
        ' so the shorter name never captures the longer one, whatever their order.
        Select Case s
            Case "CAN"
                TopTreeView_Tips()
            Case "CAN_CancelTransmit"
                Layout_CAN_CancelTransmit()
            Case "CAN_ClearFlag"
                Layout_CAN_ClearFlag()
            Case "CAN_ClearITPendingBit"
                Layout_CAN_ClearITPendingBit()
            Case "CAN_DBGFreeze"
                Layout_CAN_DBGFreeze()
            Case "CAN_DeInit"
                Layout_CAN_DeInit()
            Case "CAN_FIFORelease"
                Layout_CAN_FIFORelease()
            Case "CAN_FilterInit"
                Layout_CAN_FilterInit()
            Case "CAN_GetFlagStatus"
                Layout_CAN_GetFlagStatus()
            Case "CAN_GetITStatus"
                Layout_CAN_GetITStatus()
            Case "CAN_GetLastErrorCode"
                Layout_CAN_GetLastErrorCode()
            Case "CAN_GetLSBTransmitErrorCounter"
                Layout_CAN_GetLSBTransmitErrorCounter()
            Case "CAN_GetReceiveErrorCounter"
                Layout_CAN_GetReceiveErrorCounter()
            Case "CAN_Init"
                Layout_CAN_Init()
            Case "CAN_ITConfig"
                Layout_CAN_ITConfig()
            Case "CAN_MessagePending"
                Layout_CAN_MessagePending()
            Case "CAN_OperatingModeRequest"
                Layout_CAN_OperatingModeRequest()
            Case "CAN_Receive"
                Layout_CAN_Receive()
            Case "CAN_SlaveStartBank"
                Layout_CAN_SlaveStartBank()
            Case "CAN_Sleep"
                Layout_CAN_Sleep()
            Case "CAN_StructInit"
                Layout_CAN_StructInit()
            Case "CAN_Transmit"
                Layout_CAN_Transmit()
            Case "CAN_TransmitStatus"
                Layout_CAN_TransmitStatus()
            Case "CAN_TTComModeCmd"
                Layout_CAN_TTComModeCmd()
            Case "CAN_WakeUp"
                Layout_CAN_WakeUp()
        End Select
    End Sub
    ''' <summary>
    ''' Only "CEC" has an action. Every CEC function case is empty, as its comments note, so
    ''' choosing one leaves the display as it was.
    ''' </summary>
    Public Sub Select_Layout_CEC(ByVal s As String)
        ' There are 14 CEC function names here and none calls a routine. A matching empty case
        ' still ends the search, so its outcome is the same as a string with no case at all.
        Select Case s
            Case "CEC"
                ' If the CEC node has children, TopTreeView_Tips still lists them in the table,
                ' but choosing one of them here shows no layout.
                TopTreeView_Tips()
            ' To give a CEC function a layout, a call goes under its Case in place of the comment.
            ' Code_CEC is already imported at the top of the file, so a Layout_CEC_ routine in
            ' that module can be called by its short name.
            Case "CEC_ClearFlag"
                '此例程无
            Case "CEC_ClearITPendingBit"
                '此例程无
            Case "CEC_Cmd"
                '此例程无
            Case "CEC_DeInit"
                '此例程无
            Case "CEC_EndOfMessageCmd"
                '此例程无
            Case "CEC_GetFlagStatus"
                '此例程无
            Case "CEC_GetITStatus"
                '此例程无
            Case "CEC_Init"
                '此例程无
            Case "CEC_ITConfig"
                '此例程无
            Case "CEC_OwnAddressConfig"
                '此例程无
            Case "CEC_ReceiveDataByte"
                '此例程无
            Case "CEC_SendDataByte"
                '此例程无
            Case "CEC_SetPrescaler"
                '此例程无
            Case "CEC_StartOfMessage"
                '此例程无
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the DMA functions.
    ''' </summary>
    Public Sub Select_Layout_DMA(ByVal s As String)
        ' DMA has 11 function cases. DMA_GetCurrDataCounter and DMA_SetCurrDataCounter differ only
        ' in Get versus Set, and each reaches its own layout routine.
        Select Case s
            Case "DMA"
                TopTreeView_Tips()
            Case "DMA_ClearFlag"
                Layout_DMA_ClearFlag()
            Case "DMA_ClearITPendingBit"
                Layout_DMA_ClearITPendingBit()
            Case "DMA_Cmd"
                Layout_DMA_Cmd()
            Case "DMA_DeInit"
                Layout_DMA_DeInit()
            Case "DMA_GetCurrDataCounter"
                Layout_DMA_GetCurrDataCounter()
            Case "DMA_GetFlagStatus"
                Layout_DMA_GetFlagStatus()
            Case "DMA_GetITStatus"
                Layout_DMA_GetITStatus()
            Case "DMA_Init"
                Layout_DMA_Init()
            Case "DMA_ITConfig"
                Layout_DMA_ITConfig()
            Case "DMA_SetCurrDataCounter"
                Layout_DMA_SetCurrDataCounter()
            Case "DMA_StructInit"
                Layout_DMA_StructInit()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the EXTI functions.
    ''' </summary>
    Public Sub Select_Layout_EXTI(ByVal s As String)
        ' EXTI has eight function cases. Each one's label is its routine's name without the
        ' Layout_ prefix, so EXTI_GenerateSWInterrupt leads to Layout_EXTI_GenerateSWInterrupt.
        Select Case s
            Case "EXTI"
                TopTreeView_Tips()
            Case "EXTI_ClearFlag"
                Layout_EXTI_ClearFlag()
            Case "EXTI_ClearITPendingBit"
                Layout_EXTI_ClearITPendingBit()
            Case "EXTI_DeInit"
                Layout_EXTI_DeInit()
            Case "EXTI_GenerateSWInterrupt"
                Layout_EXTI_GenerateSWInterrupt()
            Case "EXTI_GetFlagStatus"
                Layout_EXTI_GetFlagStatus()
            Case "EXTI_GetITStatus"
                Layout_EXTI_GetITStatus()
            Case "EXTI_Init"
                Layout_EXTI_Init()
            Case "EXTI_StructInit"
                Layout_EXTI_StructInit()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the FLASH functions, including the Bank1 variants.
    ''' </summary>
    Public Sub Select_Layout_FLASH(ByVal s As String)
        ' FLASH has 28 function cases. Plain calls and Bank1 calls are separate strings.
        ' "FLASH_Lock" never reaches the LockBank1 routine, and "FLASH_LockBank1" never reaches
        ' the Lock routine, because only whole-string equality counts.
        Select Case s
            Case "FLASH"
                TopTreeView_Tips()
            Case "FLASH_ClearFlag"
                Layout_FLASH_ClearFlag()
            Case "FLASH_EnableWriteProtection"
                Layout_FLASH_EnableWriteProtection()
            ' FLASH_EraseAllBank1Pages and FLASH_EraseAllPages sit next to each other in
            ' alphabetical order, and each leads to its own routine.
            Case "FLASH_EraseAllBank1Pages"
                Layout_FLASH_EraseAllBank1Pages()
            Case "FLASH_EraseAllPages"
                Layout_FLASH_EraseAllPages()
            Case "FLASH_EraseOptionBytes"
                Layout_FLASH_EraseOptionBytes()
            Case "FLASH_ErasePage"
                Layout_FLASH_ErasePage()
            Case "FLASH_GetBank1Status"
                Layout_FLASH_GetBank1Status()
            Case "FLASH_GetFlagStatus"
                Layout_FLASH_GetFlagStatus()
            Case "FLASH_GetPrefetchBufferStatus"
                Layout_FLASH_GetPrefetchBufferStatus()
            Case "FLASH_GetReadOutProtectionStatus"
                Layout_FLASH_GetReadOutProtectionStatus()
            Case "FLASH_GetStatus"
                Layout_FLASH_GetStatus()
            Case "FLASH_GetUserOptionByte"
                Layout_FLASH_GetUserOptionByte()
            Case "FLASH_GetWriteProtectionOptionByte"
                Layout_FLASH_GetWriteProtectionOptionByte()
            Case "FLASH_HalfCycleAccessCmd"
                Layout_FLASH_HalfCycleAccessCmd()
            Case "FLASH_ITConfig"
                Layout_FLASH_ITConfig()
            Case "FLASH_Lock"
                Layout_FLASH_Lock()
            Case "FLASH_LockBank1"
                Layout_FLASH_LockBank1()
            Case "FLASH_PrefetchBufferCmd"
                Layout_FLASH_PrefetchBufferCmd()
            Case "FLASH_ProgramHalfWord"
                Layout_FLASH_ProgramHalfWord()
            Case "FLASH_ProgramOptionByteData"
                Layout_FLASH_ProgramOptionByteData()
            Case "FLASH_ProgramWord"
                Layout_FLASH_ProgramWord()
            Case "FLASH_ReadOutProtection"
                Layout_FLASH_ReadOutProtection()
            Case "FLASH_SetLatency"
                Layout_FLASH_SetLatency()
            Case "FLASH_Unlock"
                Layout_FLASH_Unlock()
            Case "FLASH_UnlockBank1"
                Layout_FLASH_UnlockBank1()
            Case "FLASH_UserOptionByteConfig"
                Layout_FLASH_UserOptionByteConfig()
            Case "FLASH_WaitForLastBank1Operation"
                Layout_FLASH_WaitForLastBank1Operation()
            Case "FLASH_WaitForLastOperation"
                Layout_FLASH_WaitForLastOperation()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the GPIO functions, including the AFIO and remap
    ''' calls.
    ''' </summary>
    Public Sub Select_Layout_GPIO(ByVal s As String)
        ' GPIO has 18 function cases, including the AFIO and remap calls. The Ethernet media name,
        ' GPIO_ETH_MediaInterfaceConfig, has two underscores after the prefix and must be passed
        ' with both of them to match.
        Select Case s
            Case "GPIO"
                TopTreeView_Tips()
            Case "GPIO_AFIODeInit"
                Layout_GPIO_AFIODeInit()
            Case "GPIO_DeInit"
                Layout_GPIO_DeInit()
            Case "GPIO_ETH_MediaInterfaceConfig"
                Layout_GPIO_ETH_MediaInterfaceConfig()
            Case "GPIO_EventOutputCmd"
                Layout_GPIO_EventOutputCmd()
            Case "GPIO_EventOutputConfig"
                Layout_GPIO_EventOutputConfig()
            Case "GPIO_EXTILineConfig"
                Layout_GPIO_EXTILineConfig()
            Case "GPIO_Init"
                Layout_GPIO_Init()
            Case "GPIO_PinLockConfig"
                Layout_GPIO_PinLockConfig()
            Case "GPIO_PinRemapConfig"
                Layout_GPIO_PinRemapConfig()
            Case "GPIO_ReadInputData"
                Layout_GPIO_ReadInputData()
            Case "GPIO_ReadInputDataBit"
                Layout_GPIO_ReadInputDataBit()
            Case "GPIO_ReadOutputData"
                Layout_GPIO_ReadOutputData()
            Case "GPIO_ReadOutputDataBit"
                Layout_GPIO_ReadOutputDataBit()
            Case "GPIO_ResetBits"
                Layout_GPIO_ResetBits()
            Case "GPIO_SetBits"
                Layout_GPIO_SetBits()
            Case "GPIO_StructInit"
                Layout_GPIO_StructInit()
            Case "GPIO_Write"
                Layout_GPIO_Write()
            Case "GPIO_WriteBit"
                Layout_GPIO_WriteBit()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the I2C functions.
    ''' </summary>
    Public Sub Select_Layout_I2C(ByVal s As String)
        ' I2C has 33 function cases, more than any block here except TIM, ADC and none other. They
        ' run from I2C_AcknowledgeConfig to I2C_TransmitPEC in alphabetical order, ignoring case,
        ' so I2C_ARPCmd comes after I2C_AcknowledgeConfig.
        Select Case s
            Case "I2C"
                TopTreeView_Tips()
            Case "I2C_AcknowledgeConfig"
                Layout_I2C_AcknowledgeConfig()
            Case "I2C_ARPCmd"
                Layout_I2C_ARPCmd()
            Case "I2C_CalculatePEC"
                Layout_I2C_CalculatePEC()
            Case "I2C_CheckEvent"
                Layout_I2C_CheckEvent()
            Case "I2C_ClearFlag"
                Layout_I2C_ClearFlag()
            Case "I2C_ClearITPendingBit"
                Layout_I2C_ClearITPendingBit()
            Case "I2C_Cmd"
                Layout_I2C_Cmd()
            Case "I2C_DeInit"
                Layout_I2C_DeInit()
            Case "I2C_DMACmd"
                Layout_I2C_DMACmd()
            Case "I2C_DMALastTransferCmd"
                Layout_I2C_DMALastTransferCmd()
            Case "I2C_DualAddressCmd"
                Layout_I2C_DualAddressCmd()
            Case "I2C_FastModeDutyCycleConfig"
                Layout_I2C_FastModeDutyCycleConfig()
            Case "I2C_GeneralCallCmd"
                Layout_I2C_GeneralCallCmd()
            ' START and STOP are written in capitals in these labels, so only the exact spellings
            ' I2C_GenerateSTART and I2C_GenerateSTOP reach their layouts.
            Case "I2C_GenerateSTART"
                Layout_I2C_GenerateSTART()
            Case "I2C_GenerateSTOP"
                Layout_I2C_GenerateSTOP()
            Case "I2C_GetFlagStatus"
                Layout_I2C_GetFlagStatus()
            Case "I2C_GetITStatus"
                Layout_I2C_GetITStatus()
            Case "I2C_GetLastEvent"
                Layout_I2C_GetLastEvent()
            Case "I2C_GetPEC"
                Layout_I2C_GetPEC()
            Case "I2C_Init"
                Layout_I2C_Init()
            Case "I2C_ITConfig"
                Layout_I2C_ITConfig()
            Case "I2C_NACKPositionConfig"
                Layout_I2C_NACKPositionConfig()
            Case "I2C_OwnAddress2Config"
                Layout_I2C_OwnAddress2Config()
            Case "I2C_PECPositionConfig"
                Layout_I2C_PECPositionConfig()
            Case "I2C_ReadRegister"
                Layout_I2C_ReadRegister()
            Case "I2C_ReceiveData"
                Layout_I2C_ReceiveData()
            Case "I2C_Send7bitAddress"
                Layout_I2C_Send7bitAddress()
            Case "I2C_SendData"
                Layout_I2C_SendData()
            Case "I2C_SMBusAlertConfig"
                Layout_I2C_SMBusAlertConfig()
            Case "I2C_SoftwareResetCmd"
                Layout_I2C_SoftwareResetCmd()
            Case "I2C_StretchClockCmd"
                Layout_I2C_StretchClockCmd()
            Case "I2C_StructInit"
                Layout_I2C_StructInit()
            Case "I2C_TransmitPEC"
                Layout_I2C_TransmitPEC()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the IWDG functions.
    ''' </summary>
    Public Sub Select_Layout_IWDG(ByVal s As String)
        ' IWDG has six function cases, each mapped to the Layout_ routine of the same name.
        Select Case s
            Case "IWDG"
                TopTreeView_Tips()
            Case "IWDG_Enable"
                Layout_IWDG_Enable()
            Case "IWDG_GetFlagStatus"
                Layout_IWDG_GetFlagStatus()
            Case "IWDG_ReloadCounter"
                Layout_IWDG_ReloadCounter()
            Case "IWDG_SetPrescaler"
                Layout_IWDG_SetPrescaler()
            Case "IWDG_SetReload"
                Layout_IWDG_SetReload()
            Case "IWDG_WriteAccessCmd"
                Layout_IWDG_WriteAccessCmd()
        End Select
    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the PWR functions.
    ''' </summary>
    Public Sub Select_Layout_PWR(ByVal s As String)
        ' PWR has nine function cases. STANDBY and STOP are in capitals inside the names, so the
        ' strings passed in must keep those capitals to match.
        Select Case s
            Case "PWR"
                TopTreeView_Tips()
            Case "PWR_BackupAccessCmd"
                Layout_PWR_BackupAccessCmd()
            Case "PWR_ClearFlag"
                Layout_PWR_ClearFlag()
            Case "PWR_DeInit"
                Layout_PWR_DeInit()
            Case "PWR_EnterSTANDBYMode"
                Layout_PWR_EnterSTANDBYMode()
            Case "PWR_EnterSTOPMode"
                Layout_PWR_EnterSTOPMode()
            Case "PWR_GetFlagStatus"
                Layout_PWR_GetFlagStatus()
            Case "PWR_PVDCmd"
                Layout_PWR_PVDCmd()
            Case "PWR_PVDLevelConfig"
                Layout_PWR_PVDLevelConfig()
            Case "PWR_WakeUpPinCmd"
                Layout_PWR_WakeUpPinCmd()
        End Select

    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the RCC functions.
    ''' </summary>
    Public Sub Select_Layout_RCC(ByVal s As String)
        ' RCC has 32 function cases, from RCC_ADCCLKConfig to RCC_WaitForHSEStartUp. Each label is
        ' its routine's name without the Layout_ prefix.
        Select Case s
            Case "RCC"
                TopTreeView_Tips()
            Case "RCC_ADCCLKConfig"
                Layout_RCC_ADCCLKConfig()
            Case "RCC_AdjustHSICalibrationValue"
                Layout_RCC_AdjustHSICalibrationValue()
            Case "RCC_AHBPeriphClockCmd"
                Layout_RCC_AHBPeriphClockCmd()
            ' APB1 and APB2 each have a clock case and a reset case, four in all. The only AHB
            ' case is a clock case, so a string such as "RCC_AHBPeriphResetCmd" falls through
            ' here.
            Case "RCC_APB1PeriphClockCmd"
                Layout_RCC_APB1PeriphClockCmd()
            Case "RCC_APB1PeriphResetCmd"
                Layout_RCC_APB1PeriphResetCmd()
            Case "RCC_APB2PeriphClockCmd"
                Layout_RCC_APB2PeriphClockCmd()
            Case "RCC_APB2PeriphResetCmd"
                Layout_RCC_APB2PeriphResetCmd()
            Case "RCC_BackupResetCmd"
                Layout_RCC_BackupResetCmd()
            Case "RCC_ClearFlag"
                Layout_RCC_ClearFlag()
            Case "RCC_ClearITPendingBit"
                Layout_RCC_ClearITPendingBit()
            Case "RCC_ClockSecuritySystemCmd"
                Layout_RCC_ClockSecuritySystemCmd()
            Case "RCC_DeInit"
                Layout_RCC_DeInit()
            Case "RCC_GetClocksFreq"
                Layout_RCC_GetClocksFreq()
            Case "RCC_GetFlagStatus"
                Layout_RCC_GetFlagStatus()
            Case "RCC_GetITStatus"
                Layout_RCC_GetITStatus()
            Case "RCC_GetSYSCLKSource"
                Layout_RCC_GetSYSCLKSource()
            Case "RCC_HCLKConfig"
                Layout_RCC_HCLKConfig()
            Case "RCC_HSEConfig"
                Layout_RCC_HSEConfig()
            Case "RCC_HSICmd"
                Layout_RCC_HSICmd()
            Case "RCC_ITConfig"
                Layout_RCC_ITConfig()
            Case "RCC_LSEConfig"
                Layout_RCC_LSEConfig()
            Case "RCC_LSICmd"
                Layout_RCC_LSICmd()
            Case "RCC_MCOConfig"
                Layout_RCC_MCOConfig()
            Case "RCC_PCLK1Config"
                Layout_RCC_PCLK1Config()
            Case "RCC_PCLK2Config"
                Layout_RCC_PCLK2Config()
            Case "RCC_PLLCmd"
                Layout_RCC_PLLCmd()
            Case "RCC_PLLConfig"
                Layout_RCC_PLLConfig()
            Case "RCC_RTCCLKCmd"
                Layout_RCC_RTCCLKCmd()
            Case "RCC_RTCCLKConfig"
                Layout_RCC_RTCCLKConfig()
            Case "RCC_SYSCLKConfig"
                Layout_RCC_SYSCLKConfig()
            Case "RCC_USBCLKConfig"
                Layout_RCC_USBCLKConfig()
            Case "RCC_WaitForHSEStartUp"
                Layout_RCC_WaitForHSEStartUp()
        End Select

    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the RTC functions.
    ''' </summary>
    Public Sub Select_Layout_RTC(ByVal s As String)
        ' RTC has 14 function cases, each with a routine of the same name.
        Select Case s
            Case "RTC"
                TopTreeView_Tips()
            Case "RTC_ClearFlag"
                Layout_RTC_ClearFlag()
            Case "RTC_ClearITPendingBit"
                Layout_RTC_ClearITPendingBit()
            ' Entering and leaving configuration mode are two separate cases with two separate
            ' routines.
            Case "RTC_EnterConfigMode"
                Layout_RTC_EnterConfigMode()
            Case "RTC_ExitConfigMode"
                Layout_RTC_ExitConfigMode()
            Case "RTC_GetCounter"
                Layout_RTC_GetCounter()
            Case "RTC_GetDivider"
                Layout_RTC_GetDivider()
            Case "RTC_GetFlagStatus"
                Layout_RTC_GetFlagStatus()
            Case "RTC_GetITStatus"
                Layout_RTC_GetITStatus()
            Case "RTC_ITConfig"
                Layout_RTC_ITConfig()
            Case "RTC_SetAlarm"
                Layout_RTC_SetAlarm()
            Case "RTC_SetCounter"
                Layout_RTC_SetCounter()
            Case "RTC_SetPrescaler"
                Layout_RTC_SetPrescaler()
            Case "RTC_WaitForLastTask"
                Layout_RTC_WaitForLastTask()
            Case "RTC_WaitForSynchro"
                Layout_RTC_WaitForSynchro()
        End Select
    End Sub

    ''' <summary>
    ''' This dispatcher also takes the I2S_ names, so the I2S functions are reached under the "SPI"
    ''' peripheral. Their layouts come from Code_SPI_I2S.
    ''' </summary>
    Public Sub Select_Layout_SPI(ByVal s As String)
        ' SPI has 23 function cases: 3 I2S_ names, 9 SPI_I2S_ names and 11 names with only the
        ' SPI_ prefix. No other block handles I2S_ names, so they are reached only through this
        ' routine.
        Select Case s
            Case "SPI"
                TopTreeView_Tips()
            ' The I2S_ cases come first because they sort before SPI_. They are the only cases in
            ' this block whose label does not start with the peripheral name "SPI".
            Case "I2S_Cmd"
                Layout_I2S_Cmd()
            Case "I2S_Init"
                Layout_I2S_Init()
            Case "I2S_StructInit"
                Layout_I2S_StructInit()
            Case "SPI_BiDirectionalLineConfig"
                Layout_SPI_BiDirectionalLineConfig()
            Case "SPI_CalculateCRC"
                Layout_SPI_CalculateCRC()
            Case "SPI_Cmd"
                Layout_SPI_Cmd()
            Case "SPI_DataSizeConfig"
                Layout_SPI_DataSizeConfig()
            Case "SPI_GetCRC"
                Layout_SPI_GetCRC()
            Case "SPI_GetCRCPolynomial"
                Layout_SPI_GetCRCPolynomial()
            ' A SPI_I2S_ name stands for one function with one case and one routine. There are no
            ' separate SPI-only and I2S-only versions of these nine.
            Case "SPI_I2S_ClearFlag"
                Layout_SPI_I2S_ClearFlag()
            Case "SPI_I2S_ClearITPendingBit"
                Layout_SPI_I2S_ClearITPendingBit()
            Case "SPI_I2S_DeInit"
                Layout_SPI_I2S_DeInit()
            Case "SPI_I2S_DMACmd"
                Layout_SPI_I2S_DMACmd()
            Case "SPI_I2S_GetFlagStatus"
                Layout_SPI_I2S_GetFlagStatus()
            Case "SPI_I2S_GetITStatus"
                Layout_SPI_I2S_GetITStatus()
            Case "SPI_I2S_ITConfig"
                Layout_SPI_I2S_ITConfig()
            Case "SPI_I2S_ReceiveData"
                Layout_SPI_I2S_ReceiveData()
            Case "SPI_I2S_SendData"
                Layout_SPI_I2S_SendData()
            Case "SPI_Init"
                Layout_SPI_Init()
            Case "SPI_NSSInternalSoftwareConfig"
                Layout_SPI_NSSInternalSoftwareConfig()
            Case "SPI_SSOutputCmd"
                Layout_SPI_SSOutputCmd()
            Case "SPI_StructInit"
                Layout_SPI_StructInit()
            Case "SPI_TransmitCRC"
                Layout_SPI_TransmitCRC()
        End Select

    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the TIM functions. Each numbered channel variant has
    ''' its own case and layout routine.
    ''' </summary>
    Public Sub Select_Layout_TIM(ByVal s As String)
        ' TIM is the largest block, with 87 function cases. Each channel-specific function has its
        ' own case and routine, so this block grows by four cases for every function that exists
        ' per channel.
        Select Case s
            Case "TIM"
                TopTreeView_Tips()
            Case "TIM_ARRPreloadConfig"
                Layout_TIM_ARRPreloadConfig()
            Case "TIM_BDTRConfig"
                Layout_TIM_BDTRConfig()
            Case "TIM_BDTRStructInit"
                Layout_TIM_BDTRStructInit()
            Case "TIM_CCPreloadControl"
                Layout_TIM_CCPreloadControl()
            Case "TIM_CCxCmd"
                Layout_TIM_CCxCmd()
            Case "TIM_CCxNCmd"
                Layout_TIM_CCxNCmd()
            Case "TIM_ClearFlag"
                Layout_TIM_ClearFlag()
            Case "TIM_ClearITPendingBit"
                Layout_TIM_ClearITPendingBit()
            ' ClearOCnRef, ForcedOCnConfig, GetCapturen, SetComparen and SetICnPrescaler each have
            ' one case for every channel from 1 to 4, which makes 20 cases across these five
            ' series.
            Case "TIM_ClearOC1Ref"
                Layout_TIM_ClearOC1Ref()
            Case "TIM_ClearOC2Ref"
                Layout_TIM_ClearOC2Ref()
            Case "TIM_ClearOC3Ref"
                Layout_TIM_ClearOC3Ref()
            Case "TIM_ClearOC4Ref"
                Layout_TIM_ClearOC4Ref()
            Case "TIM_Cmd"
                Layout_TIM_Cmd()
            Case "TIM_CounterModeConfig"
                Layout_TIM_CounterModeConfig()
            Case "TIM_CtrlPWMOutputs"
                Layout_TIM_CtrlPWMOutputs()
            Case "TIM_DeInit"
                Layout_TIM_DeInit()
            Case "TIM_DMACmd"
                Layout_TIM_DMACmd()
            Case "TIM_DMAConfig"
                Layout_TIM_DMAConfig()
            Case "TIM_EncoderInterfaceConfig"
                Layout_TIM_EncoderInterfaceConfig()
            Case "TIM_ETRClockMode1Config"
                Layout_TIM_ETRClockMode1Config()
            Case "TIM_ETRClockMode2Config"
                Layout_TIM_ETRClockMode2Config()
            Case "TIM_ETRConfig"
                Layout_TIM_ETRConfig()
            Case "TIM_ForcedOC1Config"
                Layout_TIM_ForcedOC1Config()
            Case "TIM_ForcedOC2Config"
                Layout_TIM_ForcedOC2Config()
            Case "TIM_ForcedOC3Config"
                Layout_TIM_ForcedOC3Config()
            Case "TIM_ForcedOC4Config"
                Layout_TIM_ForcedOC4Config()
            Case "TIM_GenerateEvent"
                Layout_TIM_GenerateEvent()
            Case "TIM_GetCapture1"
                Layout_TIM_GetCapture1()
            Case "TIM_GetCapture2"
                Layout_TIM_GetCapture2()
            Case "TIM_GetCapture3"
                Layout_TIM_GetCapture3()
            Case "TIM_GetCapture4"
                Layout_TIM_GetCapture4()
            Case "TIM_GetCounter"
                Layout_TIM_GetCounter()
            Case "TIM_GetFlagStatus"
                Layout_TIM_GetFlagStatus()
            Case "TIM_GetITStatus"
                Layout_TIM_GetITStatus()
            Case "TIM_GetPrescaler"
                Layout_TIM_GetPrescaler()
            Case "TIM_ICInit"
                Layout_TIM_ICInit()
            Case "TIM_ICStructInit"
                Layout_TIM_ICStructInit()
            Case "TIM_InternalClockConfig"
                Layout_TIM_InternalClockConfig()
            Case "TIM_ITConfig"
                Layout_TIM_ITConfig()
            Case "TIM_ITRxExternalClockConfig"
                Layout_TIM_ITRxExternalClockConfig()
            ' Channels 1, 2 and 3 each have five OC cases: FastConfig, Init, NPolarityConfig,
            ' PolarityConfig and PreloadConfig.
            Case "TIM_OC1FastConfig"
                Layout_TIM_OC1FastConfig()
            Case "TIM_OC1Init"
                Layout_TIM_OC1Init()
            Case "TIM_OC1NPolarityConfig"
                Layout_TIM_OC1NPolarityConfig()
            Case "TIM_OC1PolarityConfig"
                Layout_TIM_OC1PolarityConfig()
            Case "TIM_OC1PreloadConfig"
                Layout_TIM_OC1PreloadConfig()
            Case "TIM_OC2FastConfig"
                Layout_TIM_OC2FastConfig()
            Case "TIM_OC2Init"
                Layout_TIM_OC2Init()
            Case "TIM_OC2NPolarityConfig"
                Layout_TIM_OC2NPolarityConfig()
            Case "TIM_OC2PolarityConfig"
                Layout_TIM_OC2PolarityConfig()
            Case "TIM_OC2PreloadConfig"
                Layout_TIM_OC2PreloadConfig()
            Case "TIM_OC3FastConfig"
                Layout_TIM_OC3FastConfig()
            Case "TIM_OC3Init"
                Layout_TIM_OC3Init()
            Case "TIM_OC3NPolarityConfig"
                Layout_TIM_OC3NPolarityConfig()
            Case "TIM_OC3PolarityConfig"
                Layout_TIM_OC3PolarityConfig()
            Case "TIM_OC3PreloadConfig"
                Layout_TIM_OC3PreloadConfig()
            ' Channel 4 has four OC cases, because no TIM_OC4NPolarityConfig case appears. That
            ' string matches nothing here and leaves the display unchanged.
            Case "TIM_OC4FastConfig"
                Layout_TIM_OC4FastConfig()
            Case "TIM_OC4Init"
                Layout_TIM_OC4Init()
            Case "TIM_OC4PolarityConfig"
                Layout_TIM_OC4PolarityConfig()
            Case "TIM_OC4PreloadConfig"
                Layout_TIM_OC4PreloadConfig()
            Case "TIM_OCStructInit"
                Layout_TIM_OCStructInit()
            Case "TIM_PrescalerConfig"
                Layout_TIM_PrescalerConfig()
            Case "TIM_PWMIConfig"
                Layout_TIM_PWMIConfig()
            Case "TIM_SelectCCDMA"
                Layout_TIM_SelectCCDMA()
            Case "TIM_SelectCOM"
                Layout_TIM_SelectCOM()
            Case "TIM_SelectHallSensor"
                Layout_TIM_SelectHallSensor()
            Case "TIM_SelectInputTrigger"
                Layout_TIM_SelectInputTrigger()
            Case "TIM_SelectMasterSlaveMode"
                Layout_TIM_SelectMasterSlaveMode()
            Case "TIM_SelectOCxM"
                Layout_TIM_SelectOCxM()
            Case "TIM_SelectOnePulseMode"
                Layout_TIM_SelectOnePulseMode()
            Case "TIM_SelectOutputTrigger"
                Layout_TIM_SelectOutputTrigger()
            Case "TIM_SelectSlaveMode"
                Layout_TIM_SelectSlaveMode()
            Case "TIM_SetAutoreload"
                Layout_TIM_SetAutoreload()
            Case "TIM_SetClockDivision"
                Layout_TIM_SetClockDivision()
            Case "TIM_SetCompare1"
                Layout_TIM_SetCompare1()
            Case "TIM_SetCompare2"
                Layout_TIM_SetCompare2()
            Case "TIM_SetCompare3"
                Layout_TIM_SetCompare3()
            Case "TIM_SetCompare4"
                Layout_TIM_SetCompare4()
            Case "TIM_SetCounter"
                Layout_TIM_SetCounter()
            Case "TIM_SetIC1Prescaler"
                Layout_TIM_SetIC1Prescaler()
            Case "TIM_SetIC2Prescaler"
                Layout_TIM_SetIC2Prescaler()
            Case "TIM_SetIC3Prescaler"
                Layout_TIM_SetIC3Prescaler()
            Case "TIM_SetIC4Prescaler"
                Layout_TIM_SetIC4Prescaler()
            Case "TIM_TimeBaseInit"
                Layout_TIM_TimeBaseInit()
            Case "TIM_TimeBaseStructInit"
                Layout_TIM_TimeBaseStructInit()
            Case "TIM_TIxExternalClockConfig"
                Layout_TIM_TIxExternalClockConfig()
            Case "TIM_UpdateDisableConfig"
                Layout_TIM_UpdateDisableConfig()
            Case "TIM_UpdateRequestConfig"
                Layout_TIM_UpdateRequestConfig()
        End Select

    End Sub

    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the USART functions.
    ''' </summary>
    Public Sub Select_Layout_USART(ByVal s As String)
        ' USART has 29 function cases, from USART_ClearFlag to USART_WakeUpConfig. The IrDA, LIN
        ' and SmartCard names keep their mixed capitals, for example USART_IrDAConfig, and must be
        ' passed exactly that way.
        Select Case s
            Case "USART"
                TopTreeView_Tips()
            Case "USART_ClearFlag"
                Layout_USART_ClearFlag()
            Case "USART_ClearITPendingBit"
                Layout_USART_ClearITPendingBit()
            Case "USART_ClockInit"
                Layout_USART_ClockInit()
            Case "USART_ClockStructInit"
                Layout_USART_ClockStructInit()
            Case "USART_Cmd"
                Layout_USART_Cmd()
            Case "USART_DeInit"
                Layout_USART_DeInit()
            Case "USART_DMACmd"
                Layout_USART_DMACmd()
            Case "USART_GetFlagStatus"
                Layout_USART_GetFlagStatus()
            Case "USART_GetITStatus"
                Layout_USART_GetITStatus()
            Case "USART_HalfDuplexCmd"
                Layout_USART_HalfDuplexCmd()
            Case "USART_Init"
                Layout_USART_Init()
            Case "USART_IrDACmd"
                Layout_USART_IrDACmd()
            Case "USART_IrDAConfig"
                Layout_USART_IrDAConfig()
            Case "USART_ITConfig"
                Layout_USART_ITConfig()
            Case "USART_LINBreakDetectLengthConfig"
                Layout_USART_LINBreakDetectLengthConfig()
            Case "USART_LINCmd"
                Layout_USART_LINCmd()
            Case "USART_OneBitMethodCmd"
                Layout_USART_OneBitMethodCmd()
            Case "USART_OverSampling8Cmd"
                Layout_USART_OverSampling8Cmd()
            Case "USART_ReceiveData"
                Layout_USART_ReceiveData()
            Case "USART_ReceiverWakeUpCmd"
                Layout_USART_ReceiverWakeUpCmd()
            Case "USART_SendBreak"
                Layout_USART_SendBreak()
            Case "USART_SendData"
                Layout_USART_SendData()
            Case "USART_SetAddress"
                Layout_USART_SetAddress()
            Case "USART_SetGuardTime"
                Layout_USART_SetGuardTime()
            Case "USART_SetPrescaler"
                Layout_USART_SetPrescaler()
            Case "USART_SmartCardCmd"
                Layout_USART_SmartCardCmd()
            Case "USART_SmartCardNACKCmd"
                Layout_USART_SmartCardNACKCmd()
            Case "USART_StructInit"
                Layout_USART_StructInit()
            Case "USART_WakeUpConfig"
                Layout_USART_WakeUpConfig()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the WWDG functions.
    ''' </summary>
    Public Sub Select_Layout_WWDG(ByVal s As String)
        ' WWDG has eight function cases. WWDG_Enable and WWDG_EnableIT share a prefix but are
        ' matched as whole strings, so each reaches its own routine.
        Select Case s
            Case "WWDG"
                TopTreeView_Tips()
            Case "WWDG_ClearFlag"
                Layout_WWDG_ClearFlag()
            Case "WWDG_DeInit"
                Layout_WWDG_DeInit()
            Case "WWDG_Enable"
                Layout_WWDG_Enable()
            Case "WWDG_EnableIT"
                Layout_WWDG_EnableIT()
            Case "WWDG_GetFlagStatus"
                Layout_WWDG_GetFlagStatus()
            Case "WWDG_SetCounter"
                Layout_WWDG_SetCounter()
            Case "WWDG_SetPrescaler"
                Layout_WWDG_SetPrescaler()
            Case "WWDG_SetWindowValue"
                Layout_WWDG_SetWindowValue()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the CRC functions.
    ''' </summary>
    Public Sub Select_Layout_CRC(ByVal s As String)
        ' CRC has six function cases, each mapped to the Layout_ routine of the same name.
        Select Case s
            Case "CRC"
                TopTreeView_Tips()
            Case "CRC_CalcBlockCRC"
                Layout_CRC_CalcBlockCRC()
            Case "CRC_CalcCRC"
                Layout_CRC_CalcCRC()
            Case "CRC_GetCRC"
                Layout_CRC_GetCRC()
            Case "CRC_GetIDRegister"
                Layout_CRC_GetIDRegister()
            Case "CRC_ResetDR"
                Layout_CRC_ResetDR()
            Case "CRC_SetIDRegister"
                Layout_CRC_SetIDRegister()
        End Select

    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the DBGMCU functions.
    ''' </summary>
    Public Sub Select_Layout_DBGMCU(ByVal s As String)
        ' DBGMCU has three function cases, the fewest of any block here that calls routines. A
        ' DBGMCU name not listed falls through without changing the display.
        Select Case s
            Case "DBGMCU"
                TopTreeView_Tips()
            Case "DBGMCU_Config"
                Layout_DBGMCU_Config()
            Case "DBGMCU_GetDEVID"
                Layout_DBGMCU_GetDEVID()
            Case "DBGMCU_GetREVID"
                Layout_DBGMCU_GetREVID()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the DAC functions.
    ''' </summary>
    Public Sub Select_Layout_DAC(ByVal s As String)
        ' DAC has 12 function cases. Channel 1, channel 2 and dual-channel data each have their
        ' own setter case, and the software trigger has both a single and a dual case.
        Select Case s
            Case "DAC"
                TopTreeView_Tips()
            Case "DAC_Cmd"
                Layout_DAC_Cmd()
            Case "DAC_DeInit"
                Layout_DAC_DeInit()
            Case "DAC_DMACmd"
                Layout_DAC_DMACmd()
            Case "DAC_DualSoftwareTriggerCmd"
                Layout_DAC_DualSoftwareTriggerCmd()
            Case "DAC_GetDataOutputValue"
                Layout_DAC_GetDataOutputValue()
            Case "DAC_Init"
                Layout_DAC_Init()
            Case "DAC_SetChannel1Data"
                Layout_DAC_SetChannel1Data()
            Case "DAC_SetChannel2Data"
                Layout_DAC_SetChannel2Data()
            Case "DAC_SetDualChannelData"
                Layout_DAC_SetDualChannelData()
            Case "DAC_SoftwareTriggerCmd"
                Layout_DAC_SoftwareTriggerCmd()
            Case "DAC_StructInit"
                Layout_DAC_StructInit()
            Case "DAC_WaveGenerationCmd"
                Layout_DAC_WaveGenerationCmd()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the FSMC NAND, NOR/SRAM and PC card functions.
    ''' </summary>
    Public Sub Select_Layout_FSMC(ByVal s As String)
        ' FSMC has 19 function cases. Six are shared names such as FSMC_GetECC and FSMC_ITConfig,
        ' NAND has five, and NOR/SRAM and PC card have four each.
        Select Case s
            Case "FSMC"
                TopTreeView_Tips()
            Case "FSMC_ClearFlag"
                Layout_FSMC_ClearFlag()
            Case "FSMC_ClearITPendingBit"
                Layout_FSMC_ClearITPendingBit()
            Case "FSMC_GetECC"
                Layout_FSMC_GetECC()
            Case "FSMC_GetFlagStatus"
                Layout_FSMC_GetFlagStatus()
            Case "FSMC_GetITStatus"
                Layout_FSMC_GetITStatus()
            Case "FSMC_ITConfig"
                Layout_FSMC_ITConfig()
            Case "FSMC_NANDCmd"
                Layout_FSMC_NANDCmd()
            Case "FSMC_NANDDeInit"
                Layout_FSMC_NANDDeInit()
            ' FSMC_NANDECCCmd is the one extra NAND case beyond the Cmd, DeInit, Init and
            ' StructInit set that NOR/SRAM and PC card also have.
            Case "FSMC_NANDECCCmd"
                Layout_FSMC_NANDECCCmd()
            Case "FSMC_NANDInit"
                Layout_FSMC_NANDInit()
            Case "FSMC_NANDStructInit"
                Layout_FSMC_NANDStructInit()
            Case "FSMC_NORSRAMCmd"
                Layout_FSMC_NORSRAMCmd()
            Case "FSMC_NORSRAMDeInit"
                Layout_FSMC_NORSRAMDeInit()
            Case "FSMC_NORSRAMInit"
                Layout_FSMC_NORSRAMInit()
            Case "FSMC_NORSRAMStructInit"
                Layout_FSMC_NORSRAMStructInit()
            Case "FSMC_PCCARDCmd"
                Layout_FSMC_PCCARDCmd()
            Case "FSMC_PCCARDDeInit"
                Layout_FSMC_PCCARDDeInit()
            Case "FSMC_PCCARDInit"
                Layout_FSMC_PCCARDInit()
            Case "FSMC_PCCARDStructInit"
                Layout_FSMC_PCCARDStructInit()
        End Select
    End Sub
    ''' <summary>
    ''' Same dispatch as Select_Layout_ADC, for the SDIO functions.
    ''' </summary>
    Public Sub Select_Layout_SDIO(ByVal s As String)
        ' SDIO has 30 function cases, from SDIO_CEATAITCmd to SDIO_WriteData. Each label is its
        ' routine's name without the Layout_ prefix.
        Select Case s
            Case "SDIO"
                TopTreeView_Tips()
            Case "SDIO_CEATAITCmd"
                Layout_SDIO_CEATAITCmd()
            Case "SDIO_ClearFlag"
                Layout_SDIO_ClearFlag()
            Case "SDIO_ClearITPendingBit"
                Layout_SDIO_ClearITPendingBit()
            Case "SDIO_ClockCmd"
                Layout_SDIO_ClockCmd()
            Case "SDIO_CmdStructInit"
                Layout_SDIO_CmdStructInit()
            Case "SDIO_CommandCompletionCmd"
                Layout_SDIO_CommandCompletionCmd()
            Case "SDIO_DataConfig"
                Layout_SDIO_DataConfig()
            Case "SDIO_DataStructInit"
                Layout_SDIO_DataStructInit()
            Case "SDIO_DeInit"
                Layout_SDIO_DeInit()
            Case "SDIO_DMACmd"
                Layout_SDIO_DMACmd()
            Case "SDIO_GetCommandResponse"
                Layout_SDIO_GetCommandResponse()
            Case "SDIO_GetDataCounter"
                Layout_SDIO_GetDataCounter()
            Case "SDIO_GetFIFOCount"
                Layout_SDIO_GetFIFOCount()
            Case "SDIO_GetFlagStatus"
                Layout_SDIO_GetFlagStatus()
            Case "SDIO_GetITStatus"
                Layout_SDIO_GetITStatus()
            Case "SDIO_GetPowerState"
                Layout_SDIO_GetPowerState()
            Case "SDIO_GetResponse"
                Layout_SDIO_GetResponse()
            Case "SDIO_Init"
                Layout_SDIO_Init()
            Case "SDIO_ITConfig"
                Layout_SDIO_ITConfig()
            Case "SDIO_ReadData"
                Layout_SDIO_ReadData()
            Case "SDIO_SendCEATACmd"
                Layout_SDIO_SendCEATACmd()
            Case "SDIO_SendCommand"
                Layout_SDIO_SendCommand()
            ' The SDIO suspend and read-wait names are four separate cases: suspend, read-wait
            ' mode, start read-wait and stop read-wait. Each one reaches its own routine.
            Case "SDIO_SendSDIOSuspendCmd"
                Layout_SDIO_SendSDIOSuspendCmd()
            Case "SDIO_SetPowerState"
                Layout_SDIO_SetPowerState()
            Case "SDIO_SetSDIOOperation"
                Layout_SDIO_SetSDIOOperation()
            Case "SDIO_SetSDIOReadWaitMode"
                Layout_SDIO_SetSDIOReadWaitMode()
            Case "SDIO_StartSDIOReadWait"
                Layout_SDIO_StartSDIOReadWait()
            Case "SDIO_StopSDIOReadWait"
                Layout_SDIO_StopSDIOReadWait()
            Case "SDIO_StructInit"
                Layout_SDIO_StructInit()
            Case "SDIO_WriteData"
                ' SDIO_WriteData is the last case in the module. A string that reaches the End
                ' Select below without a match leaves the list and the layout as they were.
                Layout_SDIO_WriteData()
        End Select
    End Sub
End Module
