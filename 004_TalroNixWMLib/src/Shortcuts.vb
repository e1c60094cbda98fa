' Starts programs from a command line, turns a product's start-at-boot state on and off by copying
' its Start Menu shortcut into the Startup folder, and supplies fixed executable paths for
' built-in applications. The CommandLine values under Properties are meant to be passed to Launch.
' Add, Remove and AutomaticStartup all build the same Startup path through StartupFilename, so
' whether that one .lnk file exists is the only state they share. No order of calls is required,
' since each method checks the file system afresh.
Imports System.Diagnostics
Imports System.Windows.Forms

Public Class Shortcuts

    ''' <summary>
    ''' Failures are not passed to the caller; the exception text is shown in a message box instead.
    ''' An empty string or the "{BLANK}" marker means there is nothing to run. A Nothing string also
    ''' compares equal to "" in Visual Basic, so a Nothing result from Calculator.CommandLine is
    ''' skipped without an error.
    ''' </summary>
    Public Shared Sub Launch(ByVal sCommandLine As String)
        'Launch Application
        Try
            If sCommandLine <> "" And sCommandLine <> "{BLANK}" Then
                Process.Start(sCommandLine, "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error launching application", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Public Class StartUp

        ''' <summary>
        ''' Looks for a shortcut named after the product, first directly in the Start Menu and then
        ''' in its Programs subfolder. It copies whichever is found to the Startup folder. The
        ''' result is True only if a copy succeeded and no later step threw.
        ''' </summary>
        Shared Function Add(ByVal sProduct) As Boolean
            Dim sStartMenuShortcutFilename As String
            Dim sStartMenuProgramsShortcutFilename As String
            sStartMenuShortcutFilename = Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\" & sProduct & ".lnk"
            sStartMenuProgramsShortcutFilename = Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu) & "\Programs" & "\" & sProduct & ".lnk"
            ' Stays False when neither Start Menu shortcut exists, so the caller can tell that
            ' nothing was found to copy.
            Add = False
            Try
                If System.IO.File.Exists(sStartMenuShortcutFilename) = True Then
                    ' File.Copy is called without overwrite, so it throws if the Startup shortcut
                    ' already exists, and the Catch then returns False.
                    System.IO.File.Copy(sStartMenuShortcutFilename, StartupFilename(sProduct))
                    Add = True
                End If
                If System.IO.File.Exists(sStartMenuProgramsShortcutFilename) = True Then
                    System.IO.File.Copy(sStartMenuProgramsShortcutFilename, StartupFilename(sProduct))
                    Add = True
                End If
            Catch ex As Exception
                Add = False
            End Try
        End Function

        ''' <summary>
        ''' Deletes the Startup shortcut if it is there and does nothing otherwise. There is no Try,
        ''' so an I/O error from Delete reaches the caller.
        ''' </summary>
        Shared Sub Remove(ByVal sProduct)
            Dim sStartupFilename As String
            sStartupFilename = StartupFilename(sProduct)
            If System.IO.File.Exists(sStartupFilename) = True Then
                System.IO.File.Delete(sStartupFilename)
            End If
        End Sub


        ''' <summary>
        ''' The presence of the Startup shortcut is the only record of whether the product starts
        ''' automatically.
        ''' </summary>
        Shared Function AutomaticStartup(ByVal sProduct) As Boolean
            Dim sStartupFilename As String
            sStartupFilename = StartupFilename(sProduct)
            AutomaticStartup = System.IO.File.Exists(sStartupFilename)
        End Function

        ''' <summary>
        ''' Builds Startup\&lt;product&gt;.lnk. For example, a product "Foo" maps to Foo.lnk inside
        ''' the Startup folder. The same name is used to look up the Start Menu shortcut in Add.
        ''' </summary>
        Private Shared Function StartupFilename(ByVal sProduct)
            Dim sStartupFilename As String
            sStartupFilename = Environment.GetFolderPath(System.Environment.SpecialFolder.Startup) & "\" & sProduct & ".lnk"
            StartupFilename = sStartupFilename
        End Function
    End Class

    ''' <summary>
    ''' Each nested class exposes a root-relative path under \Windows, intended to be used as a
    ''' Launch command line.
    ''' </summary>
    Public Class Properties

        Public Class ActiveSync
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\Windows\repllog.exe"
                End Get
            End Property
        End Class

        Public Class InternetExplorer
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\Windows\iexplore.exe"
                End Get
            End Property
        End Class

        Public Class Calendar
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\Windows\calendar.exe"
                End Get
            End Property
        End Class

        Public Class Calculator
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    ' Starts as Nothing, so the property returns Nothing when neither executable
                    ' is found.
                    Dim sAppFile As String = Nothing
                    ' Select Case True takes the first Case that is True, so calc.exe wins over
                    ' MobileCalculator.exe when both exist.
                    Select Case True
                        Case System.IO.File.Exists("\Windows\calc.exe")
                            sAppFile = "\Windows\calc.exe"
                        Case System.IO.File.Exists("\Windows\MobileCalculator.exe")
                            sAppFile = "\Windows\MobileCalculator.exe"
                    End Select
                    CommandLine = sAppFile
                End Get
            End Property
        End Class

        Public Class Contacts
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\Windows\poutlook.exe"
                End Get
            End Property
        End Class

        Public Class PocketWord
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\Windows\pword.exe"
                End Get
            End Property
        End Class

        Public Class WindowsMediaPlayer
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\wmplayer.exe"
                End Get
            End Property
        End Class

        Public Class PicturesAndVideo
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\pimg.exe"
                End Get
            End Property
        End Class

        Public Class PocketExcel
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\pxl.exe"
                End Get
            End Property
        End Class

        Public Class PowerPoint
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\ppt.exe"
                End Get
            End Property
        End Class

        Public Class Tasks
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\tasks.exe"
                End Get
            End Property
        End Class

        Public Class FileExplorer
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\fexplore.exe"
                End Get
            End Property
        End Class

        Public Class Notes
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\notes.exe"
                End Get
            End Property
        End Class

        Public Class Search
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\shfind.exe"
                End Get
            End Property
        End Class

        Public Class Inbox
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\tmail.exe"
                End Get
            End Property
        End Class

        Public Class InternetSharing
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\IntShrUI.exe"
                End Get
            End Property
        End Class

        Public Class Solitaire
            Public Shared ReadOnly Property CommandLine() As String
                Get
                    CommandLine = "\windows\Solitare.exe"
                End Get
            End Property
        End Class


    End Class

End Class
