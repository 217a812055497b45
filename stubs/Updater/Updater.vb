' Stand-in for "ServerCrafter Updater.exe", a program of its own that this project doesn't hold.
Module Updater
    Sub Main()
        Console.WriteLine("ServerCrafter Updater stand-in: there is nothing to update.")
    End Sub
End Module
