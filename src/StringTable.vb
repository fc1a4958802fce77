Namespace Global.App.Resources

    ''' <summary>
    ''' The program's fixed strings: control names, resource names, setting names, error codes,
    ''' file names and the few messages that are shown without translation.
    ''' </summary>
    Public NotInheritable Class StringTable

        ' Characters and separators
        Public Const EmptyString As String = ""
        Public Const DoubleNewline As String = vbCrLf & vbCrLf
        Public Const Space As String = " "
        Public Const SpaceQuote As String = " """
        Public Const DoubleQuote As String = """"
        Public Const Underscore As String = "_"
        Public Const CloseParen As String = ")"
        Public Const OneValue As String = "1"
        Public Const AlphanumericCharset As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"

        Public Shared ReadOnly Property PipeSeparator() As String
            Get
                Return "|"
            End Get
        End Property

        Public Shared ReadOnly Property CrLf() As String
            Get
                Return vbCrLf
            End Get
        End Property

        Public Shared ReadOnly Property AllFilesDialogFilter() As String
            Get
                Return "Text files (*.txt)|*.txt|All files (*.*)|*.*"
            End Get
        End Property

        ' Fonts
        Public Const FontArial As String = "Arial"
        Public Const TahomaFont As String = "Tahoma"

        ' Control names
        Public Const StartFormName As String = "StartForm"
        Public Const Form1Name As String = "Form1"
        Public Const Panel1DropFilesName As String = "Panel1DropFiles"
        Public Const Panel1SettingsName As String = "Panel1Settings"
        Public Const Panel3DeletingName As String = "Panel3Deleting"
        Public Const Panel4DoneName As String = "Panel4Done"
        Public Const PanelTutorialName As String = "PanelTutorial"
        Public Const Button1Name As String = "Button1"
        Public Const Button2Name As String = "Button2"
        Public Const Button3Name As String = "Button3"
        Public Const Button4Name As String = "Button4"
        Public Const Button6Name As String = "Button6"
        Public Const Button8Name As String = "Button8"
        Public Const Button9Name As String = "Button9"
        Public Const Button10Name As String = "Button10"
        Public Const Label1Name As String = "Label1"
        Public Const Label2Name As String = "Label2"
        Public Const Label3Name As String = "Label3"
        Public Const Label4Name As String = "Label4"
        Public Const Label5Name As String = "Label5"
        Public Const Label6Name As String = "Label6"
        Public Const Label7Name As String = "Label7"
        Public Const Label8Name As String = "Label8"
        Public Const Label9Name As String = "Label9"
        Public Const Label10Name As String = "Label10"
        Public Const Label11Name As String = "Label11"
        Public Const Label12Name As String = "Label12"
        Public Const Label17Name As String = "Label17"
        Public Const Label18Name As String = "Label18"
        Public Const Label19Name As String = "Label19"
        Public Const Label20Name As String = "Label20"
        Public Const Label21Name As String = "Label21"
        Public Const Label22Name As String = "Label22"
        Public Const Label23Name As String = "Label23"
        Public Const LinkLabel1Name As String = "LinkLabel1"
        Public Const LinkLabel2Name As String = "LinkLabel2"
        Public Const LinkLabel3Name As String = "LinkLabel3"
        Public Const LinkLabel4Name As String = "LinkLabel4"
        Public Const CheckBox1Name As String = "CheckBox1"
        Public Const CheckBox2Name As String = "CheckBox2"
        Public Const CheckedListBox1Name As String = "CheckedListBox1"
        Public Const RadioButton1Name As String = "RadioButton1"
        Public Const RadioButton2Name As String = "RadioButton2"
        Public Const RadioButton3Name As String = "RadioButton3"
        Public Const RadioButton4Name As String = "RadioButton4"
        Public Const RadioButton5Name As String = "RadioButton5"
        Public Const RadioButton6Name As String = "RadioButton6"
        Public Const TabControl1Name As String = "TabControl1"
        Public Const TabPage1Name As String = "TabPage1"
        Public Const TabPage2Name As String = "TabPage2"
        Public Const TabPage3Name As String = "TabPage3"
        Public Const TrackBar1Name As String = "TrackBar1"
        Public Const ProgressBar1Name As String = "ProgressBar1"
        Public Const PictureBox1Name As String = "PictureBox1"
        Public Const PictureBox2Name As String = "PictureBox2"

        ' Resource names of the translated texts (see Resources.resx)
        Public Const AddFilesKey As String = "AddFiles"
        Public Const AddFolderKey As String = "AddFolder"
        Public Const AddToSendToKey As String = "AddToSendTo"
        Public Const ApplyKey As String = "Apply"
        Public Const BasicRandomKey As String = "BasicRandom"
        Public Const ByeByeKey As String = "ByeBye"
        Public Const CloseNoErrorKey As String = "CloseNoError"
        Public Const DeleteAlgorithmKey As String = "DeleteAlgorithm"
        Public Const DeleteInProgressKey As String = "DeleteInProgress"
        Public Const DeleteKey As String = "Delete"
        Public Const DoneKey As String = "Done"
        Public Const DragDropKey As String = "DragDrop"
        Public Const GoBackKey As String = "GoBack"
        Public Const HowToUseKey As String = "HowToUse"
        Public Const LinkToPrevRestKey As String = "LinkToPrevRest"
        Public Const NewsLinkKey As String = "NewsLink"
        Public Const NextKey As String = "Next"
        Public Const OverwritesKey As String = "Overwrites"
        Public Const PassInfoKey As String = "PassInfo"
        Public Const PrefsKey As String = "Prefs"
        Public Const StopKey As String = "Stop"
        Public Const Code2000 As String = "2000"
        Public Const Code2001 As String = "2001"
        Public Const Code2002 As String = "2002"
        Public Const Code2003 As String = "2003"
        Public Const Code2004 As String = "2004"
        Public Const Code2005 As String = "2005"
        Public Const Code2006 As String = "2006"
        Public Const Code2007 As String = "2007"
        Public Const Code2008 As String = "2008"
        Public Const Code2009 As String = "2009"
        Public Const Code2010 As String = "2010"
        Public Const Code2011 As String = "2011"
        Public Const Code2012 As String = "2012"
        Public Const Code2013 As String = "2013"
        Public Const Code2014 As String = "2014"
        Public Const Code2015 As String = "2015"
        Public Const Code40 As String = "40"

        Public Shared ReadOnly Property DeleterKey() As String
            Get
                Return "Deleter"
            End Get
        End Property

        ' Algorithm names, shown as they are
        Public Const Dod522022MMethod As String = "DoD 5220.22-M"
        Public Const GostR5073995Method As String = "GOST R 50739-95"
        Public Const VsitrMethod As String = "VSITR"
        Public Const RcmpTssitOpsIiMethod As String = "RCMP TSSIT OPS-II"
        Public Const GutmanMethodLabel As String = "Gutmann"

        ' Setting names
        Public Const PassesKey As String = "Passes"
        Public Const CloseIfNoErrorsKey As String = "CloseIfNoErrors"
        Public Const Add2SendToKey As String = "Add2SendTo"
        Public Const AlgorithmOneCode As String = "AlgorithmOne"
        Public Const AlgorithmTwoCode As String = "AlgorithmTwo"
        Public Const AlgorithmThreeCode As String = "AlgorithmThree"
        Public Const AlgorithmFourCode As String = "AlgorithmFour"
        Public Const AlgorithmFiveCode As String = "AlgorithmFive"
        Public Const AlgorithmSixCode As String = "AlgorithmSix"
        Public Const TutorialName As String = "Tutorial"

        ' Files, folders, links and the helper
        Public Const BasketFile As String = "basket.txt"
        Public Const TemplateBinFile As String = "template.bin"
        Public Const TempRandomFileName As String = "TempRandom.exe"
        Public Const DoneOkayImageFile As String = "DoneOkay.png"
        Public Const DoneWarnImageFile As String = "DoneWarn.png"
        Public Const Tutorial1ImageFile As String = "Tutorial1.png"
        Public Const Tutorial2ImageFile As String = "Tutorial2.png"
        Public Const Tutorial3ImageFile As String = "Tutorial3.png"
        Public Const Tutorial4ImageFile As String = "Tutorial4.png"
        Public Const SendToFolderPath As String = "Microsoft\Windows\SendTo\"
        Public Const ShortcutExtension As String = ".lnk"
        Public Const DeleteSecurelyWithPrefix As String = "Delete securely with "
        Public Const FirstArgumentVariable As String = "%1"
        Public Const PrevRestKey As String = "PrevRest"
        Public Const SapKey As String = "SapKey"
        Public Const PassesArgumentPrefix As String = "-p "

        ' Messages shown without translation
        Public Const IncorrectInstallation3300Message As String = "Incorrect installation (3300): a program file is missing. Please reinstall the program."
        Public Const DecryptError3303Prefix As String = "Error 3303: "
        Public Const DecryptUnsaved3304Prefix As String = "Error 3304: "
        Public Const Error3305Prefix As String = "Error 3305: "
        Public Const TutorImageLoadFailedMessage As String = "A tutorial image could not be loaded. Please reinstall the program."
        Public Const CantSetupStreamPrefix As String = "Can't set up the stream ("
        Public Const ErrorPrefix As String = "Error: "

        ' Codes written to the error log
        Public Const AddFilesCode As String = "AddFiles"
        Public Const AddFolderCode As String = "AddFolder"
        Public Const AifcOneCode As String = "AifcOne"
        Public Const AifcTwoCode As String = "AifcTwo"
        Public Const Butt1Code As String = "Butt1"
        Public Const ContinueSetupStreamOneCode As String = "ContinueSetupStreamOne"
        Public Const ContinueSetupStreamTwoCode As String = "ContinueSetupStreamTwo"
        Public Const ContinueSetupStreamThreeCode As String = "ContinueSetupStreamThree"
        Public Const ConvertorHelperOneCode As String = "ConvertorHelperOne"
        Public Const ConvertorHelperTwoCode As String = "ConvertorHelperTwo"
        Public Const ConvertorHelperThreeCode As String = "ConvertorHelperThree"
        Public Const CreateAesIvCode As String = "CreateAesIv"
        Public Const CreateAesKeyCode As String = "CreateAesKey"
        Public Const DeleteProcOneCode As String = "DeleteProcOne"
        Public Const DeleteProcTwoCode As String = "DeleteProcTwo"
        Public Const DeleteProcThreeCode As String = "DeleteProcThree"
        Public Const DeleteProcBbCode As String = "DeleteProcBb"
        Public Const DpCOneCode As String = "DpCOne"
        Public Const DpCTwoCode As String = "DpCTwo"
        Public Const DpCX0Code As String = "DpCX0"
        Public Const DragDropPanelOneACode As String = "DragDropPanelOneA"
        Public Const DragDropPanelOneBCode As String = "DragDropPanelOneB"
        Public Const ForceStopOnExitOkTwoCode As String = "ForceStopOnExitOkTwo"
        Public Const ForceStopOnExitFailTwoCode As String = "ForceStopOnExitFailTwo"
        Public Const GenerateRandomFilenameCode As String = "GenerateRandomFilename"
        Public Const RunSwitchBasketCode As String = "RunSwitchBasket"
        Public Const SomeOutputReceivedCode As String = "SomeOutputReceived"
        Public Const SwitchBasketCode As String = "SwitchBasket"
        Public Const TutorImageLoadFailedCode As String = "TutorImageLoadFailed"

    End Class

End Namespace
