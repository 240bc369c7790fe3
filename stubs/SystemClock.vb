' Stand-in for the OS clock setter behind Visual Basic's Today and TimeOfDay (SetLocalTime on
' Windows), which Mono's runtime refuses (PlatformNotSupportedException). It lives in the
' program's namespace, so the program's Today/TimeOfDay (Form10's network time) come here:
' reading gives this machine's clock; setting takes the time and reports it on the console,
' leaving this machine's clock alone.
Public Module SystemClock
    Public Property Today As Date
        Get
            Return DateAndTime.Today
        End Get
        Set(ByVal value As Date)
            Console.WriteLine("SetLocalTime (stand-in, clock left alone): date " & Format(value, "yyyy-MM-dd"))
        End Set
    End Property

    Public Property TimeOfDay As Date
        Get
            Return DateAndTime.TimeOfDay
        End Get
        Set(ByVal value As Date)
            Console.WriteLine("SetLocalTime (stand-in, clock left alone): time " & Format(value, "HH:mm:ss"))
        End Set
    End Property
End Module
