''' <summary>
''' Routes a library function name to the template generator for its peripheral. There is one Sub
''' per peripheral, and each compares the whole name against a fixed list of literals. A name that
''' matches nothing leaves the Select without a call, an error or a return value, so callers cannot
''' learn from here whether a snippet was produced. Supporting a new function takes both a Case in
''' the right Sub and a matching Creat_ method in that peripheral's Code_ module.
''' </summary>
Module Select_Creat

    ''' <summary>
    ''' Handles ADC function names. For example, "ADC_Init" calls Code_ADC.Creat_ADC_Init and
    ''' nothing else. The caller must choose the Sub that matches the name's peripheral, because
    ''' "ADC_Init" passed to any other Sub here produces nothing.
    ''' </summary>
    Public Sub Select_Creat_ADC(ByVal s As String)

        ' The argument is evaluated once and only the first equal Case runs, so a duplicated label
        ' would make the later one unreachable. The comparison follows the file's Option Compare
        ' setting. Under Binary it is exact and case-sensitive, so "adc_init" or a name with
        ' surrounding spaces matches nothing. A Nothing argument compares equal only to an empty
        ' string, and no label here is empty, so it matches nothing as well.
        Select Case s
            ' Matching does not depend on where a label sits in this list, because every label in
            ' this Select is a different literal and at most one can equal s. The names are kept
            ' in case-insensitive alphabetical order, which lets a reader check for a duplicate
            ' before adding one. For example, "ADC_Init" fails each earlier comparison and then
            ' reaches Code_ADC.Creat_ADC_Init, wherever that label is placed.
            Case Is = "ADC_AnalogWatchdogCmd"
                ' The generator is called with no arguments, so s is not passed on. What runs
                ' depends only on which literal matched, never on other text in the argument. No
                ' Try block surrounds the call, so an exception raised inside the generator goes
                ' straight back to the caller of this Sub.
                Code_ADC.Creat_ADC_AnalogWatchdogCmd()

            Case Is = "ADC_AnalogWatchdogSingleChannelConfig"
                Code_ADC.Creat_ADC_AnalogWatchdogSingleChannelConfig()

            Case Is = "ADC_AnalogWatchdogThresholdsConfig"
                Code_ADC.Creat_ADC_AnalogWatchdogThresholdsConfig()

            Case Is = "ADC_AutoInjectedConvCmd"
                Code_ADC.Creat_ADC_AutoInjectedConvCmd()

            Case Is = "ADC_ClearFlag"
                ' "ADC_ClearFlag" and "ADC_ClearITPendingBit" form the clear pair that most Subs
                ' here repeat, and each reaches its own generator. A caller that passes only a
                ' suffix, such as "ClearFlag" with no "ADC_" prefix, matches no label in this or
                ' any other Sub, because every literal carries its prefix.
                Code_ADC.Creat_ADC_ClearFlag()

            Case Is = "ADC_ClearITPendingBit"
                Code_ADC.Creat_ADC_ClearITPendingBit()

            ' Matching is on the whole string, so short names such as "ADC_Cmd" cannot catch
            ' longer ones such as "ADC_DMACmd" or "ADC_DiscModeCmd", whatever their order in the
            ' list.
            Case Is = "ADC_Cmd"
                Code_ADC.Creat_ADC_Cmd()

            Case Is = "ADC_DeInit"
                Code_ADC.Creat_ADC_DeInit()

            Case Is = "ADC_DiscModeChannelCountConfig"
                Code_ADC.Creat_ADC_DiscModeChannelCountConfig()

            Case Is = "ADC_DiscModeCmd"
                Code_ADC.Creat_ADC_DiscModeCmd()

            Case Is = "ADC_DMACmd"
                Code_ADC.Creat_ADC_DMACmd()

            Case Is = "ADC_ExternalTrigConvCmd"
                Code_ADC.Creat_ADC_ExternalTrigConvCmd()

            Case Is = "ADC_ExternalTrigInjectedConvCmd"
                Code_ADC.Creat_ADC_ExternalTrigInjectedConvCmd()

            ' Three labels in a row begin with "ADC_ExternalTrig".
            ' "ADC_ExternalTrigInjectedConvCmd" and "ADC_ExternalTrigInjectedConvConfig" differ
            ' only in their last word. Equality on the whole string keeps them apart, so the
            ' Config name never runs the Cmd generator, and the reverse holds too.
            Case Is = "ADC_ExternalTrigInjectedConvConfig"
                Code_ADC.Creat_ADC_ExternalTrigInjectedConvConfig()

            Case Is = "ADC_GetCalibrationStatus"
                ' "ADC_GetCalibrationStatus" and "ADC_GetResetCalibrationStatus" differ only by
                ' the inserted "Reset", and "ADC_StartCalibration" and "ADC_ResetCalibration"
                ' below differ in the same way. Each one is a separate Case with a separate
                ' Code_ADC call. A near miss such as "ADC_GetCalibrateStatus" matches none of the
                ' four and produces nothing.
                Code_ADC.Creat_ADC_GetCalibrationStatus()

            Case Is = "ADC_GetConversionValue"
                Code_ADC.Creat_ADC_GetConversionValue()

            Case Is = "ADC_GetDualModeConversionValue"
                Code_ADC.Creat_ADC_GetDualModeConversionValue()

            Case Is = "ADC_GetFlagStatus"
                Code_ADC.Creat_ADC_GetFlagStatus()

            Case Is = "ADC_GetInjectedConversionValue"
                Code_ADC.Creat_ADC_GetInjectedConversionValue()

            Case Is = "ADC_GetITStatus"
                Code_ADC.Creat_ADC_GetITStatus()

            Case Is = "ADC_GetResetCalibrationStatus"
                Code_ADC.Creat_ADC_GetResetCalibrationStatus()

            Case Is = "ADC_GetSoftwareStartConvStatus"
                Code_ADC.Creat_ADC_GetSoftwareStartConvStatus()

            ' "ADC_GetSoftwareStartInjectedConvCmdStatus" contains the text of
            ' "ADC_SoftwareStartInjectedConvCmd" after its prefix. Because the test is equality
            ' and not containment, "ADC_SoftwareStartInjectedConvCmd" runs only the generator
            ' listed further down, and this label catches only the exact longer name.
            Case Is = "ADC_GetSoftwareStartInjectedConvCmdStatus"
                Code_ADC.Creat_ADC_GetSoftwareStartInjectedConvCmdStatus()

            Case Is = "ADC_Init"
                Code_ADC.Creat_ADC_Init()

            Case Is = "ADC_InjectedChannelConfig"
                Code_ADC.Creat_ADC_InjectedChannelConfig()

            Case Is = "ADC_InjectedDiscModeCmd"
                Code_ADC.Creat_ADC_InjectedDiscModeCmd()

            Case Is = "ADC_InjectedSequencerLengthConfig"
                Code_ADC.Creat_ADC_InjectedSequencerLengthConfig()

            Case Is = "ADC_ITConfig"
                Code_ADC.Creat_ADC_ITConfig()

            Case Is = "ADC_RegularChannelConfig"
                Code_ADC.Creat_ADC_RegularChannelConfig()

            Case Is = "ADC_ResetCalibration"
                Code_ADC.Creat_ADC_ResetCalibration()

            Case Is = "ADC_SetInjectedOffset"
                Code_ADC.Creat_ADC_SetInjectedOffset()

            Case Is = "ADC_SoftwareStartConvCmd"
                Code_ADC.Creat_ADC_SoftwareStartConvCmd()

            Case Is = "ADC_SoftwareStartInjectedConvCmd"
                Code_ADC.Creat_ADC_SoftwareStartInjectedConvCmd()

            Case Is = "ADC_StartCalibration"
                Code_ADC.Creat_ADC_StartCalibration()

            Case Is = "ADC_StructInit"
                Code_ADC.Creat_ADC_StructInit()

            Case Is = "ADC_TempSensorVrefintCmd"
                ' This Sub keeps no state between calls. Calling it twice with
                ' "ADC_TempSensorVrefintCmd" runs Code_ADC.Creat_ADC_TempSensorVrefintCmd twice,
                ' and after either a match or no match, control leaves through End Select and
                ' returns to the caller with nothing recorded.
                Code_ADC.Creat_ADC_TempSensorVrefintCmd()

        End Select

    End Sub

    ''' <summary>
    ''' Handles backup-domain (BKP) function names, with the same whole-name matching as the ADC
    ''' Sub. Each listed name triggers exactly one Code_BKP call, and any other name does nothing.
    ''' </summary>
    Public Sub Select_Creat_BKP(ByVal s As String)

        ' Many suffixes here also occur under other prefixes, such as ClearFlag, DeInit and
        ' ITConfig. Because the prefix is part of each literal, the name the caller passes has to
        ' start with "BKP_" for any label in this Select to be equal to it.
        Select Case s
            Case Is = "BKP_ClearFlag"
                Code_BKP.Creat_BKP_ClearFlag()

            Case Is = "BKP_ClearITPendingBit"
                Code_BKP.Creat_BKP_ClearITPendingBit()

            Case Is = "BKP_DeInit"
                Code_BKP.Creat_BKP_DeInit()

            Case Is = "BKP_GetFlagStatus"
                Code_BKP.Creat_BKP_GetFlagStatus()

            Case Is = "BKP_GetITStatus"
                Code_BKP.Creat_BKP_GetITStatus()

            Case Is = "BKP_ITConfig"
                Code_BKP.Creat_BKP_ITConfig()

            ' "BKP_ReadBackupRegister" and "BKP_WriteBackupRegister" are separate labels with
            ' separate generators. As a trace, s = "BKP_WriteBackupRegister" fails every earlier
            ' comparison, including this read label, and then matches the final Case, which calls
            ' Code_BKP.Creat_BKP_WriteBackupRegister.
            Case Is = "BKP_ReadBackupRegister"
                Code_BKP.Creat_BKP_ReadBackupRegister()

            ' The literal keeps "RTC" in upper case inside a BKP name. Under a binary comparison
            ' "BKP_RtcOutputConfig" matches nothing. This name goes to Code_BKP and not to the RTC
            ' Sub, because it begins with "BKP_".
            Case Is = "BKP_RTCOutputConfig"
                Code_BKP.Creat_BKP_RTCOutputConfig()

            Case Is = "BKP_SetRTCCalibrationValue"
                Code_BKP.Creat_BKP_SetRTCCalibrationValue()

            ' "BKP_TamperPinCmd" and "BKP_TamperPinLevelConfig" share the "BKP_TamperPin" stem but
            ' are compared as whole strings, so each one runs only its own generator.
            Case Is = "BKP_TamperPinCmd"
                Code_BKP.Creat_BKP_TamperPinCmd()

            Case Is = "BKP_TamperPinLevelConfig"
                Code_BKP.Creat_BKP_TamperPinLevelConfig()

            Case Is = "BKP_WriteBackupRegister"
                Code_BKP.Creat_BKP_WriteBackupRegister()
        End Select

    End Sub

    ''' <summary>
    ''' Handles CAN function names. Each listed name maps one-to-one onto a Code_CAN generator of
    ''' the same name with a Creat_ prefix.
    ''' </summary>
    Public Sub Select_Creat_CAN(ByVal s As String)

        ' CAN names are tested one after another in list order until one is equal. A name that
        ' matches late, such as "CAN_WakeUp", is compared against every label above it first, but
        ' the result is the same single call it would get from any position.
        Select Case s
            ' "CAN_CancelTransmit", "CAN_Transmit" and "CAN_TransmitStatus" all contain
            ' "Transmit". As a trace, s = "CAN_TransmitStatus" is not equal to "CAN_Transmit"
            ' because the two strings differ in length, so it reaches only
            ' Code_CAN.Creat_CAN_TransmitStatus further down.
            Case Is = "CAN_CancelTransmit"
                Code_CAN.Creat_CAN_CancelTransmit()

            Case Is = "CAN_ClearFlag"
                Code_CAN.Creat_CAN_ClearFlag()

            Case Is = "CAN_ClearITPendingBit"
                Code_CAN.Creat_CAN_ClearITPendingBit()

            ' "CAN_DBGFreeze" is routed by this Sub because the literal begins with "CAN_",
            ' although it mentions debugging. The DBGMCU Sub never sees it, and this Sub never
            ' sees "DBGMCU_Config".
            Case Is = "CAN_DBGFreeze"
                Code_CAN.Creat_CAN_DBGFreeze()

            Case Is = "CAN_DeInit"
                Code_CAN.Creat_CAN_DeInit()

            Case Is = "CAN_FIFORelease"
                Code_CAN.Creat_CAN_FIFORelease()

            Case Is = "CAN_FilterInit"
                Code_CAN.Creat_CAN_FilterInit()

            Case Is = "CAN_GetFlagStatus"
                Code_CAN.Creat_CAN_GetFlagStatus()

            Case Is = "CAN_GetITStatus"
                Code_CAN.Creat_CAN_GetITStatus()

            Case Is = "CAN_GetLastErrorCode"
                Code_CAN.Creat_CAN_GetLastErrorCode()

            ' The two error-counter names differ in their middle words, LSBTransmit and Receive,
            ' and each has its own label and generator. "CAN_GetLastErrorCode" above is a third,
            ' unrelated literal that happens to share the "CAN_GetL" start.
            Case Is = "CAN_GetLSBTransmitErrorCounter"
                Code_CAN.Creat_CAN_GetLSBTransmitErrorCounter()

            Case Is = "CAN_GetReceiveErrorCounter"
                Code_CAN.Creat_CAN_GetReceiveErrorCounter()

            ' "CAN_Init", "CAN_FilterInit" and "CAN_StructInit" all end in "Init", but only the
            ' exact string "CAN_Init" reaches Code_CAN.Creat_CAN_Init. Filter and struct set-up
            ' each go to their own generator.
            Case Is = "CAN_Init"
                Code_CAN.Creat_CAN_Init()

            Case Is = "CAN_ITConfig"
                Code_CAN.Creat_CAN_ITConfig()

            Case Is = "CAN_MessagePending"
                Code_CAN.Creat_CAN_MessagePending()

            Case Is = "CAN_OperatingModeRequest"
                Code_CAN.Creat_CAN_OperatingModeRequest()

            ' "CAN_Receive" is a complete literal on its own, so it does not match the longer
            ' "CAN_GetReceiveErrorCounter" above. Likewise "CAN_FIFORelease" needs its exact
            ' upper-case "FIFO" to match.
            Case Is = "CAN_Receive"
                Code_CAN.Creat_CAN_Receive()

            Case Is = "CAN_SlaveStartBank"
                Code_CAN.Creat_CAN_SlaveStartBank()

            ' "CAN_Sleep" and "CAN_WakeUp" are independent labels. Selecting one does not also
            ' produce the other, so a caller that wants both snippets has to call this Sub once
            ' with each name.
            Case Is = "CAN_Sleep"
                Code_CAN.Creat_CAN_Sleep()

            Case Is = "CAN_StructInit"
                Code_CAN.Creat_CAN_StructInit()

            Case Is = "CAN_Transmit"
                Code_CAN.Creat_CAN_Transmit()

            Case Is = "CAN_TransmitStatus"
                Code_CAN.Creat_CAN_TransmitStatus()

            Case Is = "CAN_TTComModeCmd"
                Code_CAN.Creat_CAN_TTComModeCmd()

            Case Is = "CAN_WakeUp"
                Code_CAN.Creat_CAN_WakeUp()
        End Select

    End Sub

    ''' <summary>
    ''' Takes a CEC function name and tests it for whole-string equality against the CEC literals
    ''' below, with the same rules on letter case, surrounding spaces and Nothing that the ADC Sub
    ''' describes.
    ''' </summary>
    Public Sub Select_Creat_CEC(ByVal s As String)

        Select Case s
            Case Is = "CEC_ClearFlag"

            Case Is = "CEC_ClearITPendingBit"

            Case Is = "CEC_Cmd"

            Case Is = "CEC_DeInit"

            Case Is = "CEC_EndOfMessageCmd"

            Case Is = "CEC_GetFlagStatus"

            Case Is = "CEC_GetITStatus"

            Case Is = "CEC_Init"

            Case Is = "CEC_ITConfig"

            Case Is = "CEC_OwnAddressConfig"

            Case Is = "CEC_ReceiveDataByte"

            Case Is = "CEC_SendDataByte"

            Case Is = "CEC_SetPrescaler"

            Case Is = "CEC_StartOfMessage"

        End Select

    End Sub

    ''' <summary>
    ''' Handles DMA function names, one Code_DMA generator per listed name. Unlisted names,
    ''' including those of other peripherals, are ignored.
    ''' </summary>
    Public Sub Select_Creat_DMA(ByVal s As String)

        ' DMA names follow the same one-label-one-generator pattern. The argument is read once,
        ' and the first equal literal decides the single Code_DMA call.
        Select Case s
            Case Is = "DMA_ClearFlag"
                Code_DMA.Creat_DMA_ClearFlag()

            Case Is = "DMA_ClearITPendingBit"
                Code_DMA.Creat_DMA_ClearITPendingBit()

            Case Is = "DMA_Cmd"
                Code_DMA.Creat_DMA_Cmd()

            Case Is = "DMA_DeInit"
                Code_DMA.Creat_DMA_DeInit()

            ' "DMA_GetCurrDataCounter" and "DMA_SetCurrDataCounter" first differ at their fifth
            ' character, G against S. A binary comparison separates them there, so each name
            ' reaches only its own generator.
            Case Is = "DMA_GetCurrDataCounter"
                Code_DMA.Creat_DMA_GetCurrDataCounter()

            Case Is = "DMA_GetFlagStatus"
                Code_DMA.Creat_DMA_GetFlagStatus()

            Case Is = "DMA_GetITStatus"
                Code_DMA.Creat_DMA_GetITStatus()

            ' "DMA_Init" must be passed exactly. "DMA_DeInit" and "DMA_StructInit" contain "Init"
            ' but are different literals with their own generators.
            Case Is = "DMA_Init"
                Code_DMA.Creat_DMA_Init()

            Case Is = "DMA_ITConfig"
                Code_DMA.Creat_DMA_ITConfig()

            Case Is = "DMA_SetCurrDataCounter"
                Code_DMA.Creat_DMA_SetCurrDataCounter()

            Case Is = "DMA_StructInit"
                Code_DMA.Creat_DMA_StructInit()

        End Select

    End Sub

    ''' <summary>
    ''' Handles EXTI function names, one Code_EXTI generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_EXTI(ByVal s As String)

        ' EXTI names, like the others, must carry their prefix in exact case. "exti_Init" matches
        ' nothing under a binary comparison, while "EXTI_Init" reaches Code_EXTI.Creat_EXTI_Init.
        Select Case s
            Case Is = "EXTI_ClearFlag"
                Code_EXTI.Creat_EXTI_ClearFlag()

            Case Is = "EXTI_ClearITPendingBit"
                Code_EXTI.Creat_EXTI_ClearITPendingBit()

            Case Is = "EXTI_DeInit"
                Code_EXTI.Creat_EXTI_DeInit()

            ' The upper-case "SW" is part of the literal, so "EXTI_GenerateSwInterrupt" is not
            ' equal to it under a binary comparison and produces nothing.
            Case Is = "EXTI_GenerateSWInterrupt"
                Code_EXTI.Creat_EXTI_GenerateSWInterrupt()

            ' Status reads and clears are separate label pairs. GetFlagStatus and GetITStatus run
            ' different generators, as do ClearFlag and ClearITPendingBit above, so choosing the
            ' flag form or the interrupt form decides which snippet runs.
            Case Is = "EXTI_GetFlagStatus"
                Code_EXTI.Creat_EXTI_GetFlagStatus()

            Case Is = "EXTI_GetITStatus"
                Code_EXTI.Creat_EXTI_GetITStatus()

            Case Is = "EXTI_Init"
                Code_EXTI.Creat_EXTI_Init()

            Case Is = "EXTI_StructInit"
                Code_EXTI.Creat_EXTI_StructInit()

        End Select



    End Sub

    ''' <summary>
    ''' Handles FLASH function names, one Code_FLASH generator per listed name. The Bank1 variants
    ''' are separate literals, so "FLASH_Lock" and "FLASH_LockBank1" reach different generators.
    ''' </summary>
    Public Sub Select_Creat_FLASH(ByVal s As String)

        ' FLASH has several pairs that differ only by "Bank1". Each member of a pair is its own
        ' literal, so the caller must pass the exact form it wants. No Case falls back from one
        ' form to the other.
        Select Case s
            Case Is = "FLASH_ClearFlag"
                Code_FLASH.Creat_FLASH_ClearFlag()

            Case Is = "FLASH_EnableWriteProtection"
                Code_FLASH.Creat_FLASH_EnableWriteProtection()

            ' "FLASH_EraseAllBank1Pages" sorts before "FLASH_EraseAllPages" because B comes before
            ' P at the first point where they differ. That order does not change matching, since
            ' neither string can equal the other.
            Case Is = "FLASH_EraseAllBank1Pages"
                Code_FLASH.Creat_FLASH_EraseAllBank1Pages()

            Case Is = "FLASH_EraseAllPages"
                Code_FLASH.Creat_FLASH_EraseAllPages()

            Case Is = "FLASH_EraseOptionBytes"
                Code_FLASH.Creat_FLASH_EraseOptionBytes()

            Case Is = "FLASH_ErasePage"
                Code_FLASH.Creat_FLASH_ErasePage()

            Case Is = "FLASH_GetBank1Status"
                Code_FLASH.Creat_FLASH_GetBank1Status()

            Case Is = "FLASH_GetFlagStatus"
                Code_FLASH.Creat_FLASH_GetFlagStatus()

            Case Is = "FLASH_GetPrefetchBufferStatus"
                Code_FLASH.Creat_FLASH_GetPrefetchBufferStatus()

            Case Is = "FLASH_GetReadOutProtectionStatus"
                Code_FLASH.Creat_FLASH_GetReadOutProtectionStatus()

            ' "FLASH_GetStatus" and "FLASH_GetBank1Status" are separate literals. As a trace, s =
            ' "FLASH_GetStatus" fails the Bank1 label, which has different text after "Get", and
            ' matches here.
            Case Is = "FLASH_GetStatus"
                Code_FLASH.Creat_FLASH_GetStatus()

            Case Is = "FLASH_GetUserOptionByte"
                Code_FLASH.Creat_FLASH_GetUserOptionByte()

            Case Is = "FLASH_GetWriteProtectionOptionByte"
                Code_FLASH.Creat_FLASH_GetWriteProtectionOptionByte()

            Case Is = "FLASH_HalfCycleAccessCmd"
                Code_FLASH.Creat_FLASH_HalfCycleAccessCmd()

            Case Is = "FLASH_ITConfig"
                Code_FLASH.Creat_FLASH_ITConfig()

            Case Is = "FLASH_Lock"
                Code_FLASH.Creat_FLASH_Lock()

            Case Is = "FLASH_LockBank1"
                Code_FLASH.Creat_FLASH_LockBank1()

            Case Is = "FLASH_PrefetchBufferCmd"
                Code_FLASH.Creat_FLASH_PrefetchBufferCmd()

            ' Three programming names share the "FLASH_Program" stem: HalfWord, OptionByteData and
            ' Word. "FLASH_ProgramWord" matches only its own label and never the HalfWord one,
            ' because the test is equality.
            Case Is = "FLASH_ProgramHalfWord"
                Code_FLASH.Creat_FLASH_ProgramHalfWord()

            Case Is = "FLASH_ProgramOptionByteData"
                Code_FLASH.Creat_FLASH_ProgramOptionByteData()

            Case Is = "FLASH_ProgramWord"
                Code_FLASH.Creat_FLASH_ProgramWord()

            Case Is = "FLASH_ReadOutProtection"
                Code_FLASH.Creat_FLASH_ReadOutProtection()

            Case Is = "FLASH_SetLatency"
                Code_FLASH.Creat_FLASH_SetLatency()

            ' "FLASH_Unlock" and "FLASH_UnlockBank1" run different generators, as "FLASH_Lock" and
            ' "FLASH_LockBank1" do above. Passing one of the pair never also runs the other.
            Case Is = "FLASH_Unlock"
                Code_FLASH.Creat_FLASH_Unlock()

            Case Is = "FLASH_UnlockBank1"
                Code_FLASH.Creat_FLASH_UnlockBank1()

            Case Is = "FLASH_UserOptionByteConfig"
                Code_FLASH.Creat_FLASH_UserOptionByteConfig()

            ' This label and the next one, "FLASH_WaitForLastOperation", are the last two in the
            ' FLASH list. A name that fails both leaves the Select without any call.
            Case Is = "FLASH_WaitForLastBank1Operation"
                Code_FLASH.Creat_FLASH_WaitForLastBank1Operation()

            Case Is = "FLASH_WaitForLastOperation"
                Code_FLASH.Creat_FLASH_WaitForLastOperation()

        End Select

    End Sub

    ''' <summary>
    ''' Handles GPIO function names, one Code_GPIO generator per listed name. The AFIO and remap
    ''' names are routed through this Sub as well.
    ''' </summary>
    Public Sub Select_Creat_GPIO(ByVal s As String)

        ' GPIO handling spans pin configuration, reads and writes, remapping and AFIO reset. All
        ' of them dispatch to Code_GPIO, so the caller reaches all of these through this one Sub.
        Select Case s
            Case Is = "GPIO_AFIODeInit"
                Code_GPIO.Creat_GPIO_AFIODeInit()

            Case Is = "GPIO_DeInit"
                Code_GPIO.Creat_GPIO_DeInit()

            ' This literal contains a second underscore after "GPIO". Because the comparison is on
            ' the whole string, that inner underscore has no special meaning, and the name matches
            ' exactly like any other label here.
            Case Is = "GPIO_ETH_MediaInterfaceConfig"
                Code_GPIO.Creat_GPIO_ETH_MediaInterfaceConfig()

            Case Is = "GPIO_EventOutputCmd"
                Code_GPIO.Creat_GPIO_EventOutputCmd()

            Case Is = "GPIO_EventOutputConfig"
                Code_GPIO.Creat_GPIO_EventOutputConfig()

            ' "GPIO_EXTILineConfig" begins with "GPIO_", so it is handled here and goes to
            ' Code_GPIO, not to the EXTI Sub, even though it mentions EXTI lines.
            Case Is = "GPIO_EXTILineConfig"
                Code_GPIO.Creat_GPIO_EXTILineConfig()

            Case Is = "GPIO_Init"
                Code_GPIO.Creat_GPIO_Init()

            Case Is = "GPIO_PinLockConfig"
                Code_GPIO.Creat_GPIO_PinLockConfig()

            Case Is = "GPIO_PinRemapConfig"
                Code_GPIO.Creat_GPIO_PinRemapConfig()

            Case Is = "GPIO_ReadInputData"
                Code_GPIO.Creat_GPIO_ReadInputData()

            ' "GPIO_ReadInputData" above and "GPIO_ReadInputDataBit" here differ only by the
            ' trailing "Bit". The same holds for the two ReadOutputData names below. Each of the
            ' four reaches a distinct generator.
            Case Is = "GPIO_ReadInputDataBit"
                Code_GPIO.Creat_GPIO_ReadInputDataBit()

            Case Is = "GPIO_ReadOutputData"
                Code_GPIO.Creat_GPIO_ReadOutputData()

            Case Is = "GPIO_ReadOutputDataBit"
                Code_GPIO.Creat_GPIO_ReadOutputDataBit()

            ' "GPIO_ResetBits" and "GPIO_SetBits" are separate literals, and "GPIO_SetBits" cannot
            ' catch "GPIO_ResetBits" because equality is required, not a suffix match.
            Case Is = "GPIO_ResetBits"
                Code_GPIO.Creat_GPIO_ResetBits()

            Case Is = "GPIO_SetBits"
                Code_GPIO.Creat_GPIO_SetBits()

            Case Is = "GPIO_StructInit"
                Code_GPIO.Creat_GPIO_StructInit()

            ' "GPIO_Write" and "GPIO_WriteBit" end the GPIO list. As a trace, s = "GPIO_WriteBit"
            ' fails "GPIO_Write" on length and matches the final label.
            Case Is = "GPIO_Write"
                Code_GPIO.Creat_GPIO_Write()

            Case Is = "GPIO_WriteBit"
                Code_GPIO.Creat_GPIO_WriteBit()
        End Select

    End Sub

    ''' <summary>
    ''' Handles I2C function names, one Code_I2C generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_I2C(ByVal s As String)

        ' I2C literals mix upper-case acronyms such as ARP, PEC, DMA, NACK, START and STOP with
        ' mixed-case words. Under a binary comparison, the caller's spelling must reproduce each
        ' one exactly.
        Select Case s
            Case Is = "I2C_AcknowledgeConfig"
                Code_I2C.Creat_I2C_AcknowledgeConfig()

            ' "I2C_ARPCmd" must keep "ARP" in capitals. "I2C_ArpCmd" matches no label and leaves
            ' the Select without a call.
            Case Is = "I2C_ARPCmd"
                Code_I2C.Creat_I2C_ARPCmd()

            Case Is = "I2C_CalculatePEC"
                Code_I2C.Creat_I2C_CalculatePEC()

            Case Is = "I2C_CheckEvent"
                Code_I2C.Creat_I2C_CheckEvent()

            Case Is = "I2C_ClearFlag"
                Code_I2C.Creat_I2C_ClearFlag()

            Case Is = "I2C_ClearITPendingBit"
                Code_I2C.Creat_I2C_ClearITPendingBit()

            Case Is = "I2C_Cmd"
                Code_I2C.Creat_I2C_Cmd()

            Case Is = "I2C_DeInit"
                Code_I2C.Creat_I2C_DeInit()

            Case Is = "I2C_DMACmd"
                Code_I2C.Creat_I2C_DMACmd()

            Case Is = "I2C_DMALastTransferCmd"
                Code_I2C.Creat_I2C_DMALastTransferCmd()

            Case Is = "I2C_DualAddressCmd"
                Code_I2C.Creat_I2C_DualAddressCmd()

            Case Is = "I2C_FastModeDutyCycleConfig"
                Code_I2C.Creat_I2C_FastModeDutyCycleConfig()

            Case Is = "I2C_GeneralCallCmd"
                Code_I2C.Creat_I2C_GeneralCallCmd()

            ' "I2C_GenerateSTART" and "I2C_GenerateSTOP" keep their final words in capitals. As an
            ' example, "I2C_GenerateStart" is not equal to either literal under a binary
            ' comparison and produces nothing.
            Case Is = "I2C_GenerateSTART"
                Code_I2C.Creat_I2C_GenerateSTART()

            Case Is = "I2C_GenerateSTOP"
                Code_I2C.Creat_I2C_GenerateSTOP()

            Case Is = "I2C_GetFlagStatus"
                Code_I2C.Creat_I2C_GetFlagStatus()

            Case Is = "I2C_GetITStatus"
                Code_I2C.Creat_I2C_GetITStatus()

            Case Is = "I2C_GetLastEvent"
                Code_I2C.Creat_I2C_GetLastEvent()

            Case Is = "I2C_GetPEC"
                Code_I2C.Creat_I2C_GetPEC()

            Case Is = "I2C_Init"
                Code_I2C.Creat_I2C_Init()

            Case Is = "I2C_ITConfig"
                Code_I2C.Creat_I2C_ITConfig()

            Case Is = "I2C_NACKPositionConfig"
                Code_I2C.Creat_I2C_NACKPositionConfig()

            Case Is = "I2C_OwnAddress2Config"
                Code_I2C.Creat_I2C_OwnAddress2Config()

            Case Is = "I2C_PECPositionConfig"
                Code_I2C.Creat_I2C_PECPositionConfig()

            Case Is = "I2C_ReadRegister"
                Code_I2C.Creat_I2C_ReadRegister()

            Case Is = "I2C_ReceiveData"
                Code_I2C.Creat_I2C_ReceiveData()

            ' The literal spells "7bit" with a lower-case b. "I2C_Send7BitAddress" therefore
            ' matches nothing under a binary comparison, while "I2C_Send7bitAddress" reaches
            ' Code_I2C.Creat_I2C_Send7bitAddress.
            Case Is = "I2C_Send7bitAddress"
                Code_I2C.Creat_I2C_Send7bitAddress()

            Case Is = "I2C_SendData"
                Code_I2C.Creat_I2C_SendData()

            Case Is = "I2C_SMBusAlertConfig"
                Code_I2C.Creat_I2C_SMBusAlertConfig()

            Case Is = "I2C_SoftwareResetCmd"
                Code_I2C.Creat_I2C_SoftwareResetCmd()

            Case Is = "I2C_StretchClockCmd"
                Code_I2C.Creat_I2C_StretchClockCmd()

            Case Is = "I2C_StructInit"
                Code_I2C.Creat_I2C_StructInit()

            ' Four names here involve PEC: CalculatePEC, GetPEC, PECPositionConfig and
            ' TransmitPEC. Each is a separate literal with its own generator, and
            ' "I2C_TransmitPEC" is the last I2C label tested.
            Case Is = "I2C_TransmitPEC"
                Code_I2C.Creat_I2C_TransmitPEC()
        End Select

    End Sub

    ''' <summary>
    ''' Handles independent watchdog (IWDG) function names, one Code_IWDG generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_IWDG(ByVal s As String)

        ' IWDG literals are distinct from the WWDG ones further down, even where the suffix is the
        ' same. The prefix alone decides which watchdog's generator runs.
        Select Case s
            Case Is = "IWDG_Enable"
                Code_IWDG.Creat_IWDG_Enable()

            Case Is = "IWDG_GetFlagStatus"
                Code_IWDG.Creat_IWDG_GetFlagStatus()

            Case Is = "IWDG_ReloadCounter"
                Code_IWDG.Creat_IWDG_ReloadCounter()

            ' "IWDG_SetPrescaler" shares its suffix with "WWDG_SetPrescaler", "RTC_SetPrescaler",
            ' "USART_SetPrescaler" and "CEC_SetPrescaler" in other Subs. Only the exact "IWDG_"
            ' form matches here.
            Case Is = "IWDG_SetPrescaler"
                Code_IWDG.Creat_IWDG_SetPrescaler()

            Case Is = "IWDG_SetReload"
                Code_IWDG.Creat_IWDG_SetReload()

            Case Is = "IWDG_WriteAccessCmd"
                Code_IWDG.Creat_IWDG_WriteAccessCmd()
        End Select

    End Sub

    ''' <summary>
    ''' Handles PWR function names, one Code_PWR generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_PWR(ByVal s As String)

        ' PWR names go one-to-one to Code_PWR generators. After a single call, or no call, the Sub
        ' returns.
        Select Case s
            Case Is = "PWR_BackupAccessCmd"
                Code_PWR.Creat_PWR_BackupAccessCmd()

            Case Is = "PWR_ClearFlag"
                Code_PWR.Creat_PWR_ClearFlag()

            Case Is = "PWR_DeInit"
                Code_PWR.Creat_PWR_DeInit()

            ' "PWR_EnterSTANDBYMode" and "PWR_EnterSTOPMode" keep their mode names in capitals.
            ' Both are exact literals, so "PWR_EnterStopMode" matches nothing.
            Case Is = "PWR_EnterSTANDBYMode"
                Code_PWR.Creat_PWR_EnterSTANDBYMode()

            Case Is = "PWR_EnterSTOPMode"
                Code_PWR.Creat_PWR_EnterSTOPMode()

            Case Is = "PWR_GetFlagStatus"
                Code_PWR.Creat_PWR_GetFlagStatus()

            Case Is = "PWR_PVDCmd"
                Code_PWR.Creat_PWR_PVDCmd()

            Case Is = "PWR_PVDLevelConfig"
                Code_PWR.Creat_PWR_PVDLevelConfig()

            Case Is = "PWR_WakeUpPinCmd"
                Code_PWR.Creat_PWR_WakeUpPinCmd()
        End Select

    End Sub

    ''' <summary>
    ''' Handles RCC function names, one Code_RCC generator per listed name. The peripheral clock and
    ''' reset names for each bus are separate literals.
    ''' </summary>
    Public Sub Select_Creat_RCC(ByVal s As String)

        ' RCC has the longest run of short, similar names in the module, for example the bus clock
        ' and reset commands and the clock-source configs. A mistyped bus number or suffix matches
        ' no label.
        Select Case s
            Case Is = "RCC_ADCCLKConfig"
                Code_RCC.Creat_RCC_ADCCLKConfig()

            Case Is = "RCC_AdjustHSICalibrationValue"
                Code_RCC.Creat_RCC_AdjustHSICalibrationValue()

            Case Is = "RCC_AHBPeriphClockCmd"
                Code_RCC.Creat_RCC_AHBPeriphClockCmd()

            ' The bus literals form a set: AHBPeriphClockCmd, APB1PeriphClockCmd,
            ' APB1PeriphResetCmd, APB2PeriphClockCmd and APB2PeriphResetCmd. As a trace,
            ' "RCC_APB2PeriphClockCmd" fails the APB1 labels at the bus digit and matches its own
            ' label further down.
            Case Is = "RCC_APB1PeriphClockCmd"
                Code_RCC.Creat_RCC_APB1PeriphClockCmd()

            Case Is = "RCC_APB1PeriphResetCmd"
                Code_RCC.Creat_RCC_APB1PeriphResetCmd()

            Case Is = "RCC_APB2PeriphClockCmd"
                Code_RCC.Creat_RCC_APB2PeriphClockCmd()

            Case Is = "RCC_APB2PeriphResetCmd"
                Code_RCC.Creat_RCC_APB2PeriphResetCmd()

            Case Is = "RCC_BackupResetCmd"
                Code_RCC.Creat_RCC_BackupResetCmd()

            Case Is = "RCC_ClearFlag"
                Code_RCC.Creat_RCC_ClearFlag()

            Case Is = "RCC_ClearITPendingBit"
                Code_RCC.Creat_RCC_ClearITPendingBit()

            Case Is = "RCC_ClockSecuritySystemCmd"
                Code_RCC.Creat_RCC_ClockSecuritySystemCmd()

            Case Is = "RCC_DeInit"
                Code_RCC.Creat_RCC_DeInit()

            Case Is = "RCC_GetClocksFreq"
                Code_RCC.Creat_RCC_GetClocksFreq()

            Case Is = "RCC_GetFlagStatus"
                Code_RCC.Creat_RCC_GetFlagStatus()

            Case Is = "RCC_GetITStatus"
                Code_RCC.Creat_RCC_GetITStatus()

            Case Is = "RCC_GetSYSCLKSource"
                Code_RCC.Creat_RCC_GetSYSCLKSource()

            Case Is = "RCC_HCLKConfig"
                Code_RCC.Creat_RCC_HCLKConfig()

            Case Is = "RCC_HSEConfig"
                Code_RCC.Creat_RCC_HSEConfig()

            ' "RCC_HSICmd", "RCC_HSEConfig", "RCC_LSICmd" and "RCC_LSEConfig" differ by one or two
            ' letters and by their Cmd or Config ending. Each is matched only by its exact
            ' spelling.
            Case Is = "RCC_HSICmd"
                Code_RCC.Creat_RCC_HSICmd()

            Case Is = "RCC_ITConfig"
                Code_RCC.Creat_RCC_ITConfig()

            Case Is = "RCC_LSEConfig"
                Code_RCC.Creat_RCC_LSEConfig()

            Case Is = "RCC_LSICmd"
                Code_RCC.Creat_RCC_LSICmd()

            Case Is = "RCC_MCOConfig"
                Code_RCC.Creat_RCC_MCOConfig()

            Case Is = "RCC_PCLK1Config"
                Code_RCC.Creat_RCC_PCLK1Config()

            Case Is = "RCC_PCLK2Config"
                Code_RCC.Creat_RCC_PCLK2Config()

            Case Is = "RCC_PLLCmd"
                Code_RCC.Creat_RCC_PLLCmd()

            ' "RCC_PLLCmd" and "RCC_PLLConfig" share a stem, as "RCC_RTCCLKCmd" and
            ' "RCC_RTCCLKConfig" below do. Each member of these pairs has its own generator.
            Case Is = "RCC_PLLConfig"
                Code_RCC.Creat_RCC_PLLConfig()

            Case Is = "RCC_RTCCLKCmd"
                Code_RCC.Creat_RCC_RTCCLKCmd()

            Case Is = "RCC_RTCCLKConfig"
                Code_RCC.Creat_RCC_RTCCLKConfig()

            Case Is = "RCC_SYSCLKConfig"
                Code_RCC.Creat_RCC_SYSCLKConfig()

            Case Is = "RCC_USBCLKConfig"
                Code_RCC.Creat_RCC_USBCLKConfig()

            Case Is = "RCC_WaitForHSEStartUp"
                Code_RCC.Creat_RCC_WaitForHSEStartUp()

        End Select

    End Sub

    ''' <summary>
    ''' Handles RTC function names, one Code_RTC generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_RTC(ByVal s As String)

        ' RTC names here are the ones with the "RTC_" prefix. "BKP_RTCOutputConfig" and
        ' "RCC_RTCCLKConfig" mention RTC but belong to other Subs because of their prefixes.
        Select Case s
            Case Is = "RTC_ClearFlag"
                Code_RTC.Creat_RTC_ClearFlag()

            Case Is = "RTC_ClearITPendingBit"
                Code_RTC.Creat_RTC_ClearITPendingBit()

            ' "RTC_EnterConfigMode" and "RTC_ExitConfigMode" are separate labels. Selecting one
            ' does not produce the other, so a caller wanting both snippets must call this Sub
            ' once with each name.
            Case Is = "RTC_EnterConfigMode"
                Code_RTC.Creat_RTC_EnterConfigMode()

            Case Is = "RTC_ExitConfigMode"
                Code_RTC.Creat_RTC_ExitConfigMode()

            Case Is = "RTC_GetCounter"
                Code_RTC.Creat_RTC_GetCounter()

            Case Is = "RTC_GetDivider"
                Code_RTC.Creat_RTC_GetDivider()

            Case Is = "RTC_GetFlagStatus"
                Code_RTC.Creat_RTC_GetFlagStatus()

            Case Is = "RTC_GetITStatus"
                Code_RTC.Creat_RTC_GetITStatus()

            Case Is = "RTC_ITConfig"
                Code_RTC.Creat_RTC_ITConfig()

            Case Is = "RTC_SetAlarm"
                Code_RTC.Creat_RTC_SetAlarm()

            Case Is = "RTC_SetCounter"
                Code_RTC.Creat_RTC_SetCounter()

            Case Is = "RTC_SetPrescaler"
                Code_RTC.Creat_RTC_SetPrescaler()

            ' "RTC_WaitForLastTask" and "RTC_WaitForSynchro" are the final two RTC labels. A name
            ' that fails both leaves the Select with no generator run.
            Case Is = "RTC_WaitForLastTask"
                Code_RTC.Creat_RTC_WaitForLastTask()

            Case Is = "RTC_WaitForSynchro"
                Code_RTC.Creat_RTC_WaitForSynchro()

        End Select

    End Sub

    ''' <summary>
    ''' Handles the I2S_, SPI_ and shared SPI_I2S_ names together, and all of them go to
    ''' Code_SPI_I2S. This module has no separate I2S Sub, so I2S names must be routed here.
    ''' </summary>
    Public Sub Select_Creat_SPI(ByVal s As String)

        Select Case s
            ' The plain Case "x" form used in this Sub and in the TIM Sub performs the same
            ' equality test as Case Is = "x" used elsewhere, so mixing the two forms does not
            ' change matching.
            Case "I2S_Cmd"
                Code_SPI_I2S.Creat_I2S_Cmd()

            ' The three I2S_ labels come first. As a trace, "I2S_Init" matches here and calls
            ' Code_SPI_I2S.Creat_I2S_Init, while "SPI_Init", further down, reaches the different
            ' Code_SPI_I2S.Creat_SPI_Init.
            Case "I2S_Init"
                Code_SPI_I2S.Creat_I2S_Init()

            Case "I2S_StructInit"
                Code_SPI_I2S.Creat_I2S_StructInit()

            Case "SPI_BiDirectionalLineConfig"
                Code_SPI_I2S.Creat_SPI_BiDirectionalLineConfig()

            Case "SPI_CalculateCRC"
                Code_SPI_I2S.Creat_SPI_CalculateCRC()

            Case "SPI_Cmd"
                Code_SPI_I2S.Creat_SPI_Cmd()

            Case "SPI_DataSizeConfig"
                Code_SPI_I2S.Creat_SPI_DataSizeConfig()

            ' "SPI_GetCRC" and "SPI_GetCRCPolynomial" share their first ten characters. Equality
            ' keeps them apart, so "SPI_GetCRCPolynomial" never runs the GetCRC generator, and
            ' "SPI_CalculateCRC" and "SPI_TransmitCRC" are separate again.
            Case "SPI_GetCRC"
                Code_SPI_I2S.Creat_SPI_GetCRC()

            Case "SPI_GetCRCPolynomial"
                Code_SPI_I2S.Creat_SPI_GetCRCPolynomial()

            Case "SPI_I2S_ClearFlag"
                Code_SPI_I2S.Creat_SPI_I2S_ClearFlag()

            Case "SPI_I2S_ClearITPendingBit"
                Code_SPI_I2S.Creat_SPI_I2S_ClearITPendingBit()

            Case "SPI_I2S_DeInit"
                Code_SPI_I2S.Creat_SPI_I2S_DeInit()

            Case "SPI_I2S_DMACmd"
                Code_SPI_I2S.Creat_SPI_I2S_DMACmd()

            Case "SPI_I2S_GetFlagStatus"
                Code_SPI_I2S.Creat_SPI_I2S_GetFlagStatus()

            Case "SPI_I2S_GetITStatus"
                Code_SPI_I2S.Creat_SPI_I2S_GetITStatus()

            Case "SPI_I2S_ITConfig"
                Code_SPI_I2S.Creat_SPI_I2S_ITConfig()

            Case "SPI_I2S_ReceiveData"
                Code_SPI_I2S.Creat_SPI_I2S_ReceiveData()

            Case "SPI_I2S_SendData"
                Code_SPI_I2S.Creat_SPI_I2S_SendData()

            Case "SPI_Init"
                Code_SPI_I2S.Creat_SPI_Init()

            Case "SPI_NSSInternalSoftwareConfig"
                Code_SPI_I2S.Creat_SPI_NSSInternalSoftwareConfig()

            Case "SPI_SSOutputCmd"
                Code_SPI_I2S.Creat_SPI_SSOutputCmd()

            Case "SPI_StructInit"
                Code_SPI_I2S.Creat_SPI_StructInit()

            Case "SPI_TransmitCRC"
                Code_SPI_I2S.Creat_SPI_TransmitCRC()

        End Select

    End Sub

    ''' <summary>
    ''' Handles TIM function names, one Code_TIM generator per listed name. Per-channel functions
    ''' are listed once per channel, for example SetCompare1 through SetCompare4.
    ''' </summary>
    Public Sub Select_Creat_TIM(ByVal s As String)

        ' TIM has the most labels in the module. Names that differ only by a channel digit or a
        ' one-letter stem each get their own Case, so the list grows with every channel variant
        ' instead of parsing the digit out of s.
        Select Case s
            Case "TIM_ARRPreloadConfig"
                Code_TIM.Creat_TIM_ARRPreloadConfig()

            Case "TIM_BDTRConfig"
                Code_TIM.Creat_TIM_BDTRConfig()

            Case "TIM_BDTRStructInit"
                Code_TIM.Creat_TIM_BDTRStructInit()

            Case "TIM_CCPreloadControl"
                Code_TIM.Creat_TIM_CCPreloadControl()

            ' The x in "TIM_CCxCmd" is part of the literal, so a name with a channel number in its
            ' place, such as "TIM_CC1Cmd", matches no Case.
            Case "TIM_CCxCmd"
                Code_TIM.Creat_TIM_CCxCmd()

            Case "TIM_CCxNCmd"
                Code_TIM.Creat_TIM_CCxNCmd()

            Case "TIM_ClearFlag"
                Code_TIM.Creat_TIM_ClearFlag()

            Case "TIM_ClearITPendingBit"
                Code_TIM.Creat_TIM_ClearITPendingBit()

            ' Unlike "TIM_CCxCmd", the ClearOC names carry a real channel digit. "TIM_ClearOC1Ref"
            ' through "TIM_ClearOC4Ref" are four literals, each with its own generator.
            Case "TIM_ClearOC1Ref"
                Code_TIM.Creat_TIM_ClearOC1Ref()

            Case "TIM_ClearOC2Ref"
                Code_TIM.Creat_TIM_ClearOC2Ref()

            Case "TIM_ClearOC3Ref"
                Code_TIM.Creat_TIM_ClearOC3Ref()

            Case "TIM_ClearOC4Ref"
                Code_TIM.Creat_TIM_ClearOC4Ref()

            Case "TIM_Cmd"
                Code_TIM.Creat_TIM_Cmd()

            Case "TIM_CounterModeConfig"
                Code_TIM.Creat_TIM_CounterModeConfig()

            Case "TIM_CtrlPWMOutputs"
                Code_TIM.Creat_TIM_CtrlPWMOutputs()

            Case "TIM_DeInit"
                Code_TIM.Creat_TIM_DeInit()

            Case "TIM_DMACmd"
                Code_TIM.Creat_TIM_DMACmd()

            Case "TIM_DMAConfig"
                Code_TIM.Creat_TIM_DMAConfig()

            Case "TIM_EncoderInterfaceConfig"
                Code_TIM.Creat_TIM_EncoderInterfaceConfig()

            ' "TIM_ETRClockMode1Config" and "TIM_ETRClockMode2Config" differ only in the mode
            ' digit. "TIM_ETRConfig" below is a third, shorter literal that neither of them can
            ' match.
            Case "TIM_ETRClockMode1Config"
                Code_TIM.Creat_TIM_ETRClockMode1Config()

            Case "TIM_ETRClockMode2Config"
                Code_TIM.Creat_TIM_ETRClockMode2Config()

            Case "TIM_ETRConfig"
                Code_TIM.Creat_TIM_ETRConfig()

            Case "TIM_ForcedOC1Config"
                Code_TIM.Creat_TIM_ForcedOC1Config()

            Case "TIM_ForcedOC2Config"
                Code_TIM.Creat_TIM_ForcedOC2Config()

            Case "TIM_ForcedOC3Config"
                Code_TIM.Creat_TIM_ForcedOC3Config()

            Case "TIM_ForcedOC4Config"
                Code_TIM.Creat_TIM_ForcedOC4Config()

            Case "TIM_GenerateEvent"
                Code_TIM.Creat_TIM_GenerateEvent()

            ' Each capture channel has its own literal and its own generator, so the four
            ' GetCapture names are matched independently.
            Case "TIM_GetCapture1"
                Code_TIM.Creat_TIM_GetCapture1()

            Case "TIM_GetCapture2"
                Code_TIM.Creat_TIM_GetCapture2()

            Case "TIM_GetCapture3"
                Code_TIM.Creat_TIM_GetCapture3()

            Case "TIM_GetCapture4"
                Code_TIM.Creat_TIM_GetCapture4()

            Case "TIM_GetCounter"
                Code_TIM.Creat_TIM_GetCounter()

            Case "TIM_GetFlagStatus"
                Code_TIM.Creat_TIM_GetFlagStatus()

            Case "TIM_GetITStatus"
                Code_TIM.Creat_TIM_GetITStatus()

            Case "TIM_GetPrescaler"
                Code_TIM.Creat_TIM_GetPrescaler()

            ' "TIM_ICInit" and "TIM_ICStructInit" are separate, as are the general
            ' "TIM_TimeBaseInit" and "TIM_OCStructInit" further down. Each struct-initialising
            ' name runs its own generator.
            Case "TIM_ICInit"
                Code_TIM.Creat_TIM_ICInit()

            Case "TIM_ICStructInit"
                Code_TIM.Creat_TIM_ICStructInit()

            Case "TIM_InternalClockConfig"
                Code_TIM.Creat_TIM_InternalClockConfig()

            Case "TIM_ITConfig"
                Code_TIM.Creat_TIM_ITConfig()

            ' The x in "TIM_ITRxExternalClockConfig", like the one in
            ' "TIM_TIxExternalClockConfig", is literal text. A name with a digit in its place,
            ' such as "TIM_ITR1ExternalClockConfig", matches no label.
            Case "TIM_ITRxExternalClockConfig"
                Code_TIM.Creat_TIM_ITRxExternalClockConfig()

            ' Each output-compare channel has its own group of labels, such as FastConfig, Init,
            ' PolarityConfig and PreloadConfig. As a trace, "TIM_OC2PreloadConfig" fails the OC1
            ' group at the channel digit and matches within the OC2 group.
            Case "TIM_OC1FastConfig"
                Code_TIM.Creat_TIM_OC1FastConfig()

            Case "TIM_OC1Init"
                Code_TIM.Creat_TIM_OC1Init()

            Case "TIM_OC1NPolarityConfig"
                Code_TIM.Creat_TIM_OC1NPolarityConfig()

            Case "TIM_OC1PolarityConfig"
                Code_TIM.Creat_TIM_OC1PolarityConfig()

            Case "TIM_OC1PreloadConfig"
                Code_TIM.Creat_TIM_OC1PreloadConfig()

            Case "TIM_OC2FastConfig"
                Code_TIM.Creat_TIM_OC2FastConfig()

            Case "TIM_OC2Init"
                Code_TIM.Creat_TIM_OC2Init()

            Case "TIM_OC2NPolarityConfig"
                Code_TIM.Creat_TIM_OC2NPolarityConfig()

            Case "TIM_OC2PolarityConfig"
                Code_TIM.Creat_TIM_OC2PolarityConfig()

            Case "TIM_OC2PreloadConfig"
                Code_TIM.Creat_TIM_OC2PreloadConfig()

            Case "TIM_OC3FastConfig"
                Code_TIM.Creat_TIM_OC3FastConfig()

            Case "TIM_OC3Init"
                Code_TIM.Creat_TIM_OC3Init()

            Case "TIM_OC3NPolarityConfig"
                Code_TIM.Creat_TIM_OC3NPolarityConfig()

            Case "TIM_OC3PolarityConfig"
                Code_TIM.Creat_TIM_OC3PolarityConfig()

            Case "TIM_OC3PreloadConfig"
                Code_TIM.Creat_TIM_OC3PreloadConfig()

            Case "TIM_OC4FastConfig"
                Code_TIM.Creat_TIM_OC4FastConfig()

            Case "TIM_OC4Init"
                Code_TIM.Creat_TIM_OC4Init()

            Case "TIM_OC4PolarityConfig"
                Code_TIM.Creat_TIM_OC4PolarityConfig()

            Case "TIM_OC4PreloadConfig"
                Code_TIM.Creat_TIM_OC4PreloadConfig()

            Case "TIM_OCStructInit"
                Code_TIM.Creat_TIM_OCStructInit()

            Case "TIM_PrescalerConfig"
                Code_TIM.Creat_TIM_PrescalerConfig()

            ' "TIM_PWMIConfig" keeps "PWMI" in capitals and is unrelated to "TIM_CtrlPWMOutputs"
            ' above. Each has its own exact literal and generator.
            Case "TIM_PWMIConfig"
                Code_TIM.Creat_TIM_PWMIConfig()

            Case "TIM_SelectCCDMA"
                Code_TIM.Creat_TIM_SelectCCDMA()

            Case "TIM_SelectCOM"
                Code_TIM.Creat_TIM_SelectCOM()

            Case "TIM_SelectHallSensor"
                Code_TIM.Creat_TIM_SelectHallSensor()

            Case "TIM_SelectInputTrigger"
                Code_TIM.Creat_TIM_SelectInputTrigger()

            Case "TIM_SelectMasterSlaveMode"
                Code_TIM.Creat_TIM_SelectMasterSlaveMode()

            ' As with TIM_CCxCmd, the x here is literal, and only the exact string
            ' "TIM_SelectOCxM" reaches this generator.
            Case "TIM_SelectOCxM"
                Code_TIM.Creat_TIM_SelectOCxM()

            Case "TIM_SelectOnePulseMode"
                Code_TIM.Creat_TIM_SelectOnePulseMode()

            Case "TIM_SelectOutputTrigger"
                Code_TIM.Creat_TIM_SelectOutputTrigger()

            Case "TIM_SelectSlaveMode"
                Code_TIM.Creat_TIM_SelectSlaveMode()

            Case "TIM_SetAutoreload"
                Code_TIM.Creat_TIM_SetAutoreload()

            Case "TIM_SetClockDivision"
                Code_TIM.Creat_TIM_SetClockDivision()

            ' "TIM_SetCompare1" through "TIM_SetCompare4" are four literals. As a trace, s =
            ' "TIM_SetCompare3" fails the first two at the final digit and calls
            ' Code_TIM.Creat_TIM_SetCompare3.
            Case "TIM_SetCompare1"
                Code_TIM.Creat_TIM_SetCompare1()

            Case "TIM_SetCompare2"
                Code_TIM.Creat_TIM_SetCompare2()

            Case "TIM_SetCompare3"
                Code_TIM.Creat_TIM_SetCompare3()

            Case "TIM_SetCompare4"
                Code_TIM.Creat_TIM_SetCompare4()

            Case "TIM_SetCounter"
                Code_TIM.Creat_TIM_SetCounter()

            ' The per-channel prescaler names "TIM_SetIC1Prescaler" to "TIM_SetIC4Prescaler" are
            ' separate from "TIM_PrescalerConfig" and "TIM_GetPrescaler" above. All six are
            ' matched independently.
            Case "TIM_SetIC1Prescaler"
                Code_TIM.Creat_TIM_SetIC1Prescaler()

            Case "TIM_SetIC2Prescaler"
                Code_TIM.Creat_TIM_SetIC2Prescaler()

            Case "TIM_SetIC3Prescaler"
                Code_TIM.Creat_TIM_SetIC3Prescaler()

            Case "TIM_SetIC4Prescaler"
                Code_TIM.Creat_TIM_SetIC4Prescaler()

            ' "TIM_TimeBaseInit" and "TIM_TimeBaseStructInit" are adjacent but distinct. The
            ' remaining TIM labels after them are the last chances for a TIM name before the
            ' Select ends without a call.
            Case "TIM_TimeBaseInit"
                Code_TIM.Creat_TIM_TimeBaseInit()

            Case "TIM_TimeBaseStructInit"
                Code_TIM.Creat_TIM_TimeBaseStructInit()

            Case "TIM_TIxExternalClockConfig"
                Code_TIM.Creat_TIM_TIxExternalClockConfig()

            Case "TIM_UpdateDisableConfig"
                Code_TIM.Creat_TIM_UpdateDisableConfig()

            Case "TIM_UpdateRequestConfig"
                Code_TIM.Creat_TIM_UpdateRequestConfig()
        End Select

    End Sub

    ''' <summary>
    ''' Handles USART function names, one Code_USART generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_USART(ByVal s As String)

        ' USART names reach Code_USART one-to-one. Several suffixes here, such as Cmd, DMACmd,
        ' Init and StructInit, also occur under other prefixes and cannot match without "USART_".
        Select Case s
            Case Is = "USART_ClearFlag"
                Code_USART.Creat_USART_ClearFlag()

            Case Is = "USART_ClearITPendingBit"
                Code_USART.Creat_USART_ClearITPendingBit()

            ' "USART_ClockInit" and "USART_ClockStructInit" are separate from the plain
            ' "USART_Init" and "USART_StructInit" further down. Each of the four runs its own
            ' generator.
            Case Is = "USART_ClockInit"
                Code_USART.Creat_USART_ClockInit()

            Case Is = "USART_ClockStructInit"
                Code_USART.Creat_USART_ClockStructInit()

            Case Is = "USART_Cmd"
                Code_USART.Creat_USART_Cmd()

            Case Is = "USART_DeInit"
                Code_USART.Creat_USART_DeInit()

            Case Is = "USART_DMACmd"
                Code_USART.Creat_USART_DMACmd()

            Case Is = "USART_GetFlagStatus"
                Code_USART.Creat_USART_GetFlagStatus()

            Case Is = "USART_GetITStatus"
                Code_USART.Creat_USART_GetITStatus()

            Case Is = "USART_HalfDuplexCmd"
                Code_USART.Creat_USART_HalfDuplexCmd()

            Case Is = "USART_Init"
                Code_USART.Creat_USART_Init()

            ' "USART_IrDACmd" and "USART_IrDAConfig" keep the mixed-case "IrDA" exactly.
            ' "USART_IRDACmd" matches nothing under a binary comparison.
            Case Is = "USART_IrDACmd"
                Code_USART.Creat_USART_IrDACmd()

            Case Is = "USART_IrDAConfig"
                Code_USART.Creat_USART_IrDAConfig()

            Case Is = "USART_ITConfig"
                Code_USART.Creat_USART_ITConfig()

            Case Is = "USART_LINBreakDetectLengthConfig"
                Code_USART.Creat_USART_LINBreakDetectLengthConfig()

            Case Is = "USART_LINCmd"
                Code_USART.Creat_USART_LINCmd()

            Case Is = "USART_OneBitMethodCmd"
                Code_USART.Creat_USART_OneBitMethodCmd()

            ' The digit in "USART_OverSampling8Cmd" is part of the literal. Only that exact name,
            ' with a capital S in "Sampling", reaches Code_USART.Creat_USART_OverSampling8Cmd.
            Case Is = "USART_OverSampling8Cmd"
                Code_USART.Creat_USART_OverSampling8Cmd()

            Case Is = "USART_ReceiveData"
                Code_USART.Creat_USART_ReceiveData()

            Case Is = "USART_ReceiverWakeUpCmd"
                Code_USART.Creat_USART_ReceiverWakeUpCmd()

            Case Is = "USART_SendBreak"
                Code_USART.Creat_USART_SendBreak()

            Case Is = "USART_SendData"
                Code_USART.Creat_USART_SendData()

            Case Is = "USART_SetAddress"
                Code_USART.Creat_USART_SetAddress()

            Case Is = "USART_SetGuardTime"
                Code_USART.Creat_USART_SetGuardTime()

            Case Is = "USART_SetPrescaler"
                Code_USART.Creat_USART_SetPrescaler()

            ' "USART_SmartCardCmd" and "USART_SmartCardNACKCmd" share the "USART_SmartCard" stem,
            ' and equality keeps them apart. "USART_StructInit" and "USART_WakeUpConfig" then
            ' close the list.
            Case Is = "USART_SmartCardCmd"
                Code_USART.Creat_USART_SmartCardCmd()

            Case Is = "USART_SmartCardNACKCmd"
                Code_USART.Creat_USART_SmartCardNACKCmd()

            Case Is = "USART_StructInit"
                Code_USART.Creat_USART_StructInit()

            Case Is = "USART_WakeUpConfig"
                Code_USART.Creat_USART_WakeUpConfig()
        End Select

    End Sub

    ''' <summary>
    ''' Handles window watchdog (WWDG) function names, one Code_WWDG generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_WWDG(ByVal s As String)

        ' WWDG names are matched only here. "IWDG_Enable" and "WWDG_Enable" reach different
        ' modules because the Sub the caller picks and the literal's prefix both differ.
        Select Case s
            Case Is = "WWDG_ClearFlag"
                Code_WWDG.Creat_WWDG_ClearFlag()

            Case Is = "WWDG_DeInit"
                Code_WWDG.Creat_WWDG_DeInit()

            ' "WWDG_Enable" and "WWDG_EnableIT" differ only by the trailing "IT". As a trace, s =
            ' "WWDG_EnableIT" fails this label on length and matches the next one.
            Case Is = "WWDG_Enable"
                Code_WWDG.Creat_WWDG_Enable()

            Case Is = "WWDG_EnableIT"
                Code_WWDG.Creat_WWDG_EnableIT()

            Case Is = "WWDG_GetFlagStatus"
                Code_WWDG.Creat_WWDG_GetFlagStatus()

            ' "WWDG_SetCounter" is unrelated to "TIM_SetCounter" and "RTC_SetCounter". Each prefix
            ' has its own Sub and its own generator.
            Case Is = "WWDG_SetCounter"
                Code_WWDG.Creat_WWDG_SetCounter()

            Case Is = "WWDG_SetPrescaler"
                Code_WWDG.Creat_WWDG_SetPrescaler()

            Case Is = "WWDG_SetWindowValue"
                Code_WWDG.Creat_WWDG_SetWindowValue()

        End Select

    End Sub
    
    ''' <summary>
    ''' Handles CRC function names, one Code_CRC generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_CRC(ByVal s As String)

        ' CRC names are matched in full, with the same exact-text rules as the other Subs. There
        ' are only six, so an unlisted CRC name falls through quickly with no call.
        Select Case s
            ' "CRC_CalcBlockCRC" and "CRC_CalcCRC" share the "CRC_Calc" start and the "CRC" end,
            ' but are unequal strings, so each one runs only its own generator.
            Case Is = "CRC_CalcBlockCRC"
                Code_CRC.Creat_CRC_CalcBlockCRC()

            Case Is = "CRC_CalcCRC"
                Code_CRC.Creat_CRC_CalcCRC()

            Case Is = "CRC_GetCRC"
                Code_CRC.Creat_CRC_GetCRC()

            ' "CRC_GetIDRegister" and "CRC_SetIDRegister" differ in their fifth character, G
            ' against S. Each reaches a separate Code_CRC generator.
            Case Is = "CRC_GetIDRegister"
                Code_CRC.Creat_CRC_GetIDRegister()

            Case Is = "CRC_ResetDR"
                Code_CRC.Creat_CRC_ResetDR()

            Case Is = "CRC_SetIDRegister"
                Code_CRC.Creat_CRC_SetIDRegister()

        End Select

    End Sub

    ''' <summary>
    ''' Handles DBGMCU function names, one Code_DBGMCU generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_DBGMCU(ByVal s As String)

        ' DBGMCU has the shortest list in the module. "CAN_DBGFreeze" is not among its labels,
        ' because it does not begin with "DBGMCU_".
        Select Case s
            Case Is = "DBGMCU_Config"
                Code_DBGMCU.Creat_DBGMCU_Config()

            ' "DBGMCU_GetDEVID" and "DBGMCU_GetREVID" differ only in the first letter after "Get",
            ' D against R. Both keep their upper-case endings, so "DBGMCU_GetDevId" matches
            ' neither.
            Case Is = "DBGMCU_GetDEVID"
                Code_DBGMCU.Creat_DBGMCU_GetDEVID()

            Case Is = "DBGMCU_GetREVID"
                Code_DBGMCU.Creat_DBGMCU_GetREVID()

        End Select

    End Sub

    ''' <summary>
    ''' Handles DAC function names, one Code_DAC generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_DAC(ByVal s As String)

        ' DAC names, like the others, go one-to-one to Code_DAC. The argument is compared in full
        ' against each label until one is equal or the list ends.
        Select Case s
            Case Is = "DAC_Cmd"
                Code_DAC.Creat_DAC_Cmd()

            Case Is = "DAC_DeInit"
                Code_DAC.Creat_DAC_DeInit()

            Case Is = "DAC_DMACmd"
                Code_DAC.Creat_DAC_DMACmd()

            ' "DAC_DualSoftwareTriggerCmd" contains "SoftwareTriggerCmd" but is not equal to
            ' "DAC_SoftwareTriggerCmd" further down, so each name reaches only its own generator.
            Case Is = "DAC_DualSoftwareTriggerCmd"
                Code_DAC.Creat_DAC_DualSoftwareTriggerCmd()

            Case Is = "DAC_GetDataOutputValue"
                Code_DAC.Creat_DAC_GetDataOutputValue()

            Case Is = "DAC_Init"
                Code_DAC.Creat_DAC_Init()

            ' "DAC_SetChannel1Data", "DAC_SetChannel2Data" and "DAC_SetDualChannelData" are three
            ' literals. As a trace, "DAC_SetChannel2Data" fails the channel-1 label at its digit
            ' and matches the next label.
            Case Is = "DAC_SetChannel1Data"
                Code_DAC.Creat_DAC_SetChannel1Data()

            Case Is = "DAC_SetChannel2Data"
                Code_DAC.Creat_DAC_SetChannel2Data()

            Case Is = "DAC_SetDualChannelData"
                Code_DAC.Creat_DAC_SetDualChannelData()

            Case Is = "DAC_SoftwareTriggerCmd"
                Code_DAC.Creat_DAC_SoftwareTriggerCmd()

            Case Is = "DAC_StructInit"
                Code_DAC.Creat_DAC_StructInit()

            Case Is = "DAC_WaveGenerationCmd"
                Code_DAC.Creat_DAC_WaveGenerationCmd()

        End Select

    End Sub

    ''' <summary>
    ''' Handles FSMC function names, one Code_FSMC generator per listed name. The NAND, NOR/SRAM and
    ''' PC Card names are separate literals for each operation.
    ''' </summary>
    Public Sub Select_Creat_FSMC(ByVal s As String)

        ' FSMC names cover three bank types, NAND, NORSRAM and PCCARD, each with its own Cmd,
        ' DeInit, Init and StructInit literals, plus shared flag and interrupt names. Bank type
        ' and operation together choose the generator.
        Select Case s
            Case Is = "FSMC_ClearFlag"
                Code_FSMC.Creat_FSMC_ClearFlag()

            Case Is = "FSMC_ClearITPendingBit"
                Code_FSMC.Creat_FSMC_ClearITPendingBit()

            Case Is = "FSMC_GetECC"
                Code_FSMC.Creat_FSMC_GetECC()

            Case Is = "FSMC_GetFlagStatus"
                Code_FSMC.Creat_FSMC_GetFlagStatus()

            Case Is = "FSMC_GetITStatus"
                Code_FSMC.Creat_FSMC_GetITStatus()

            Case Is = "FSMC_ITConfig"
                Code_FSMC.Creat_FSMC_ITConfig()

            ' The NAND group is followed by the NORSRAM and PCCARD groups. As a trace,
            ' "FSMC_PCCARDInit" fails every NAND and NORSRAM label on its bank text and matches
            ' within the PCCARD group.
            Case Is = "FSMC_NANDCmd"
                Code_FSMC.Creat_FSMC_NANDCmd()

            Case Is = "FSMC_NANDDeInit"
                Code_FSMC.Creat_FSMC_NANDDeInit()

            ' "FSMC_NANDECCCmd" and "FSMC_GetECC" above both mention ECC but are unrelated
            ' literals. Each runs only its own Code_FSMC generator.
            Case Is = "FSMC_NANDECCCmd"
                Code_FSMC.Creat_FSMC_NANDECCCmd()

            Case Is = "FSMC_NANDInit"
                Code_FSMC.Creat_FSMC_NANDInit()

            Case Is = "FSMC_NANDStructInit"
                Code_FSMC.Creat_FSMC_NANDStructInit()

            Case Is = "FSMC_NORSRAMCmd"
                Code_FSMC.Creat_FSMC_NORSRAMCmd()

            Case Is = "FSMC_NORSRAMDeInit"
                Code_FSMC.Creat_FSMC_NORSRAMDeInit()

            Case Is = "FSMC_NORSRAMInit"
                Code_FSMC.Creat_FSMC_NORSRAMInit()

            Case Is = "FSMC_NORSRAMStructInit"
                Code_FSMC.Creat_FSMC_NORSRAMStructInit()

            Case Is = "FSMC_PCCARDCmd"
                Code_FSMC.Creat_FSMC_PCCARDCmd()

            Case Is = "FSMC_PCCARDDeInit"
                Code_FSMC.Creat_FSMC_PCCARDDeInit()

            Case Is = "FSMC_PCCARDInit"
                Code_FSMC.Creat_FSMC_PCCARDInit()

            Case Is = "FSMC_PCCARDStructInit"
                Code_FSMC.Creat_FSMC_PCCARDStructInit()

        End Select

    End Sub

    ''' <summary>
    ''' Handles SDIO function names, one Code_SDIO generator per listed name.
    ''' </summary>
    Public Sub Select_Creat_SDIO(ByVal s As String)

        ' SDIO is the last Sub in the module and follows the same dispatch. Exact text in s picks
        ' at most one Code_SDIO call.
        Select Case s
            ' "SDIO_CEATAITCmd" and "SDIO_SendCEATACmd" further down both contain "CEATA" but are
            ' separate literals. The first must be spelled with "CEATAIT" run together in
            ' capitals.
            Case Is = "SDIO_CEATAITCmd"
                Code_SDIO.Creat_SDIO_CEATAITCmd()

            Case Is = "SDIO_ClearFlag"
                Code_SDIO.Creat_SDIO_ClearFlag()

            Case Is = "SDIO_ClearITPendingBit"
                Code_SDIO.Creat_SDIO_ClearITPendingBit()

            Case Is = "SDIO_ClockCmd"
                Code_SDIO.Creat_SDIO_ClockCmd()

            Case Is = "SDIO_CmdStructInit"
                Code_SDIO.Creat_SDIO_CmdStructInit()

            Case Is = "SDIO_CommandCompletionCmd"
                Code_SDIO.Creat_SDIO_CommandCompletionCmd()

            Case Is = "SDIO_DataConfig"
                Code_SDIO.Creat_SDIO_DataConfig()

            Case Is = "SDIO_DataStructInit"
                Code_SDIO.Creat_SDIO_DataStructInit()

            Case Is = "SDIO_DeInit"
                Code_SDIO.Creat_SDIO_DeInit()

            Case Is = "SDIO_DMACmd"
                Code_SDIO.Creat_SDIO_DMACmd()

            Case Is = "SDIO_GetCommandResponse"
                Code_SDIO.Creat_SDIO_GetCommandResponse()

            Case Is = "SDIO_GetDataCounter"
                Code_SDIO.Creat_SDIO_GetDataCounter()

            Case Is = "SDIO_GetFIFOCount"
                Code_SDIO.Creat_SDIO_GetFIFOCount()

            Case Is = "SDIO_GetFlagStatus"
                Code_SDIO.Creat_SDIO_GetFlagStatus()

            Case Is = "SDIO_GetITStatus"
                Code_SDIO.Creat_SDIO_GetITStatus()

            ' "SDIO_GetPowerState" and "SDIO_SetPowerState" are separate labels. The response
            ' names "SDIO_GetCommandResponse" and "SDIO_GetResponse" above likewise differ in full
            ' and never match each other.
            Case Is = "SDIO_GetPowerState"
                Code_SDIO.Creat_SDIO_GetPowerState()

            Case Is = "SDIO_GetResponse"
                Code_SDIO.Creat_SDIO_GetResponse()

            Case Is = "SDIO_Init"
                Code_SDIO.Creat_SDIO_Init()

            Case Is = "SDIO_ITConfig"
                Code_SDIO.Creat_SDIO_ITConfig()

            Case Is = "SDIO_ReadData"
                Code_SDIO.Creat_SDIO_ReadData()

            Case Is = "SDIO_SendCEATACmd"
                Code_SDIO.Creat_SDIO_SendCEATACmd()

            Case Is = "SDIO_SendCommand"
                Code_SDIO.Creat_SDIO_SendCommand()

            Case Is = "SDIO_SendSDIOSuspendCmd"
                Code_SDIO.Creat_SDIO_SendSDIOSuspendCmd()

            Case Is = "SDIO_SetPowerState"
                Code_SDIO.Creat_SDIO_SetPowerState()

            Case Is = "SDIO_SetSDIOOperation"
                Code_SDIO.Creat_SDIO_SetSDIOOperation()

            Case Is = "SDIO_SetSDIOReadWaitMode"
                Code_SDIO.Creat_SDIO_SetSDIOReadWaitMode()

            ' Three names involve read wait: "SDIO_SetSDIOReadWaitMode", "SDIO_StartSDIOReadWait"
            ' and "SDIO_StopSDIOReadWait". Each repeats "SDIO" inside the name, and that repeat
            ' must be present for the name to match.
            Case Is = "SDIO_StartSDIOReadWait"
                Code_SDIO.Creat_SDIO_StartSDIOReadWait()

            Case Is = "SDIO_StopSDIOReadWait"
                Code_SDIO.Creat_SDIO_StopSDIOReadWait()

            Case Is = "SDIO_StructInit"
                Code_SDIO.Creat_SDIO_StructInit()

            ' "SDIO_WriteData" is the last label in the module. A name that reaches this point
            ' unmatched leaves the Select, and the Sub returns with no generator called.
            Case Is = "SDIO_WriteData"
                Code_SDIO.Creat_SDIO_WriteData()

        End Select

    End Sub

End Module
