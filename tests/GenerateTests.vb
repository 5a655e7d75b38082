Imports Xunit

''' <summary>生成 for one function of each peripheral, with a parameter changed on its page.</summary>
Public Class GenerateTests
    ''' <summary>
    ''' Each row names a tree node, a settings string in the form Generate parses, and the exact
    ''' text appended, with vbCrLf shown as \n. Every expected value ends in \n\n: the call's own
    ''' line break plus the blank line after it. In the DMA_Cmd row the chosen item's caption also
    ''' appears inside the trailing comment.
    ''' </summary>
    <Theory>
    <InlineData("ADC_AnalogWatchdogThresholdsConfig", "ADC2;参数2=0x3FF", "ADC_AnalogWatchdogThresholdsConfig(ADC2,0x3FF, 0x100);//设置模拟看门狗的高/低阈值\n\n")>
    <InlineData("BKP_RTCOutputConfig", "输出RTC秒脉冲", "BKP_RTCOutputConfig(BKP_RTCOutputSource_Second);//调用该函数前必须失能管脚的侵入检测功能\n\n")>
    <InlineData("CAN_DBGFreeze", "CAN2;失能(DISABLE)", "CAN_DBGFreeze(CAN2,DISABLE);//使能或失能调试冻结\n\n")>
    <InlineData("DAC_Cmd", "通道2;失能(DISABLE)", "DAC_Cmd(DAC_Channel_2,DISABLE);//使能或失能指定的 DAC 通道\n\n")>
    <InlineData("DBGMCU_Config", "定时器2计数停止当内核停止时", "DBGMCU_Config(DBGMCU_TIM2_STOP,ENABLE);//配置指定的外设和低功耗模式行为当MCU处于调试模式\n\n")>
    <InlineData("DMA_Cmd", "DMA1 通道2", "DMA_Cmd(DMA1_Channel2,ENABLE);//使能或者失能指定的通道x(DMA1 通道2)\n\n")>
    <InlineData("EXTI_GenerateSWInterrupt", "EXTI_Line5", "EXTI_GenerateSWInterrupt(EXTI_Line5);//产生一个软件中断\n\n")>
    <InlineData("FLASH_ProgramWord", "参数1=0x8004000", "FLASH_Status status = FLASH_COMPLETE;\nstatus = FLASH_ProgramWord(0x8004000, 0x12345678);//在指定地址编写一个字\n\n")>
    <InlineData("GPIO_SetBits", "GPIOB;GPIO_Pin_3", "GPIO_SetBits(GPIOB, GPIO_Pin_3);//设置指定的数据端口位\n\n")>
    <InlineData("I2C_Send7bitAddress", "I2C2;参数2=0x50;接收方向", "I2C_Send7bitAddress(I2C2,0x50,I2C_Direction_Receiver);//向指定的从I2C设备传送地址字\n\n")>
    <InlineData("IWDG_SetReload", "参数1=0x7ff", "IWDG_SetReload(0x7ff);//设置IWDG重装载值\n\n")>
    <InlineData("PWR_PVDLevelConfig", "PVD探测电压阈值2.9V", "PWR_PVDLevelConfig(PWR_PVDLevel_2V9);//设置PVD的探测电压阈值\n\n")>
    <InlineData("RCC_APB2PeriphClockCmd", "RCC_APB2Periph_GPIOB;失能(DISABLE)", "RCC_APB2PeriphClockCmd(RCC_APB2Periph_GPIOB,DISABLE);//使能或者失能APB2外设时钟\n\n")>
    <InlineData("RTC_SetCounter", "参数1=100", "RTC_SetCounter(100);//设置RTC计数器的值\n\n")>
    <InlineData("SPI_I2S_SendData", "SPI3;参数2=0x5A", "SPI_I2S_SendData(SPI3,0x5A);//通过外设SPI/I2S发送一个数据\n\n")>
    <InlineData("I2S_Cmd", "SPI3", "I2S_Cmd(SPI3,ENABLE);//使能或者失能指定I2S\n\n")>
    <InlineData("TIM_SetCompare1", "TIM3;参数2=0x0100", "TIM_SetCompare1(TIM3, 0x0100);//设置TIMx捕获比较1寄存器值\n\n")>
    <InlineData("USART_SendData", "USART3;参数2=0x41", "USART_SendData(USART3, 0x41);//通过外设USARTx发送单个数据\n\n")>
    <InlineData("WWDG_SetPrescaler", "WWDG计数器时钟为（PCLK/4096）/8", "WWDG_SetPrescaler(WWDG_Prescaler_8);//设置WWDG预分频值\n\n")>
    <InlineData("FSMC_NORSRAMCmd", "FSMC_Bank1_NORSRAM2;DISABLE", "FSMC_NORSRAMCmd(FSMC_Bank1_NORSRAM2, DISABLE);//Enables or disables the specified NOR/SRAM Memory Bank. \n\n")>
    <InlineData("SDIO_SetPowerState", "SDIO_PowerState_ON", "SDIO_SetPowerState(SDIO_PowerState_ON);//Sets the power status of the controller\n\n")>
    Sub Generate_AppendsTheCallForThePageSettings(name As String, settings As String, expected As String)
        ' Generate checks that every setting found an input before it presses 生成, so a renamed
        ' item or caption fails there with "has no input for" rather than here.
        Assert.Equal(expected, Generate(name, settings))
    End Sub

    ''' <summary>
    ''' Typed values go into the call as written, with no check that they are numbers.
    ''' </summary>
    <Fact>
    Sub CRC_TypedValuesGoIntoTheCall()
        Assert.Equal("uint32_t CRC_Val;\nCRC_Val = CRC_CalcCRC(0x1234ABCD);//计算给定的数据字(32位)的32位CRC\n\n",
                     Generate("CRC_CalcCRC", "参数1=0x1234ABCD"))
        ' "Data" is not a number yet appears unchanged as the first argument, which shows the page
        ' passes its text through without parsing it.
        Assert.Equal("uint32_t CRC_Val;\nCRC_Val = CRC_CalcBlockCRC(Data,8);//计算给定数据字(32位)缓冲区的32位CRC\n\n",
                     Generate("CRC_CalcBlockCRC", "参数1=Data;参数2=8"))
    End Sub

    ''' <summary>
    ''' Unlike the void setters, this page declares a u16 variable and assigns the call's result to
    ''' it.
    ''' </summary>
    <Fact>
    Sub TIM_GetCapture4_AppendsItsCall()
        Assert.Equal("u16 ICAP4value = TIM_GetCapture4(TIM2);//获得TIMx输入捕获4的值\n\n", Generate("TIM_GetCapture4", "TIM2"))
    End Sub

    ''' <summary>
    ''' These rows pin the library constant or address written for a choice. The
    ''' TIM_UpdateRequestConfig row picks index 0, which Creat_TIM_UpdateRequestConfig writes as
    ''' TIM_UpdateSource_Global, with TIM1 from the default timer. The empty settings of the
    ''' FLASH_ProgramHalfWord row keep that page's defaults, 0x08000004 and 0x1234.
    ''' </summary>
    <Theory>
    <InlineData("ADC_AnalogWatchdogCmd", "单个规则通道或者注入通道上设置模拟看门狗", "ADC_AnalogWatchdogCmd(ADC1,ADC_AnalogWatchdog_SingleRegOrInjecEnable);//使能或者失能指定单个/全体,规则/注入组通道上的模拟看门狗\n\n")>
    <InlineData("RCC_APB1PeriphClockCmd", "RCC_APB1Periph_UART4", "RCC_APB1PeriphClockCmd(RCC_APB1Periph_UART4,ENABLE);//使能或者失能APB1外设时钟\n\n")>
    <InlineData("RCC_APB1PeriphResetCmd", "RCC_APB1Periph_UART5", "RCC_APB1PeriphResetCmd(RCC_APB1Periph_UART5,ENABLE);//强制或者释放低速APB（APB1）外设复位\n\n")>
    <InlineData("TIM_UpdateRequestConfig", "计数上溢或下溢、置位UG位、从控制模式更新", "TIM_UpdateRequestConfig(TIM1, TIM_UpdateSource_Global);//设置TIMx更新请求源\n\n")>
    <InlineData("FLASH_ProgramHalfWord", "", "FLASH_Status status = FLASH_COMPLETE;\nstatus = FLASH_ProgramHalfWord(0x08000004, 0x1234);//在指定地址编写半字\n\n")>
    Sub Generate_WritesTheLibrarysConstantsAndAddresses(name As String, settings As String, expected As String)
        Assert.Equal(expected, Generate(name, settings))
    End Sub

    ''' <summary>
    ''' The members are separated by single spaces, and each must be assigned a constant named after
    ''' it, for example "\nI2S_InitStructure.I2S_CPOL = I2S_CPOL_".
    ''' </summary>
    <Theory>
    <InlineData("I2S_Init", "I2S_InitStructure.", "I2S_DataFormat I2S_MCLKOutput I2S_AudioFreq I2S_CPOL")>
    <InlineData("FSMC_NORSRAMInit", "FSMC_NORSRAMInitStructure.", "FSMC_WaitSignalPolarity FSMC_WrapMode FSMC_WaitSignalActive FSMC_WaitSignal")>
    Sub Init_FillsTheLibrarysStructureMembers(name As String, struct As String, members As String)
        ' With no settings the page is generated with its default choices.
        Dim code = Generate(name)
        For Each member In members.Split(" "c)
            ' The leading \n requires the assignment to start a line.
            Assert.Contains("\n" & struct & member & " = " & member & "_", code)
        Next
    End Sub

    ''' <summary>
    ''' Typing 0x2 as the length keeps Data[0] and Data[1] as live assignments and writes Data[2]
    ''' onward commented out, so the assertion spans the row 1 to row 2 boundary.
    ''' </summary>
    <Fact>
    Sub CAN_Transmit_HexLengthKeepsThatManyDataRows()
        Assert.Contains("\nTxMessage.Data[1] = 0x00;//待传输的数据1\n//TxMessage.Data[2] = 0x00;//未使用", Generate("CAN_Transmit", "参数2=0x2"))
    End Sub
End Class
