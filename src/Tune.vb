' Plays two fixed melodies through the console speaker, one tone at a time, as long straight runs
' of Console.Beep(frequency, milliseconds) calls, with Thread.Sleep used for rests. The
' constructor runs InitialiseNotes, which fills the Int64 pitch fields from twelve octave-1 base
' frequencies. Play_FantasieImpromtu reads those fields by name, while Play_Mario3Tune passes
' literal hertz values and does not use them. Each play method blocks its calling thread until its
' last tone ends. Each wraps its whole body in a Try whose Catch discards the exception, so a
' failing call ends playback without a visible error. Nothing changes the fields after
' InitialiseNotes, so the play methods can be called in any order and as often as wanted.
Imports System.Threading


''' <summary>
''' The only state is the pitch fields: InitialiseNotes writes them and the rest of the class only
''' reads them. Console.Beep sounds a single tone per call, so every chord-like passage below is
''' spread out as a run of separate tones.
''' </summary>
Public Class Tune

    ''' <summary>
    ''' Fills the pitch fields before the instance is handed back, so Play_FantasieImpromtu never
    ''' passes an unset field for the notes it uses. Without this call those fields would stay 0,
    ''' which Console.Beep rejects because it only accepts frequencies from 37 to 32767 Hz.
    ''' </summary>
    Public Sub New()
        InitialiseNotes()
    End Sub

    '******************************************************************************
    'Note frequencies
    'http://www.massmind.org/Techref/io/speaker/tones.htm
    '*******************************************************************************
    Dim A0, Bb0, B0, C1, Cs1, D1, Eb1, E1, F1, Fs1, G1, Ab1, A1, Bb1, B1 As Int64
    ''' <summary>
    ''' Pitch fields in hertz, declared Int64 and narrowed to Integer when passed to Console.Beep.
    ''' InitialiseNotes sets each field whose name ends in digit n to the matching octave-1 base
    ''' frequency times 2^n; for example A4 = 27.5 × 16 = 440. Every value it sets lies between 33
    ''' and 4186, well inside Integer range.
    ''' </summary>
    Dim C2, Cs2, D2, Eb2, E2, F2, Fs2, G2, Ab2, A2, Bb2, B2 As Int64
    Dim C3, Cs3, D3, Eb3, E3, F3, Fs3, G3, Ab3, A3, Bb3, B3 As Int64
    Dim C4, Cs4, D4, Eb4, E4, F4, Fs4, G4, Ab4, A4, Bb4, B4 As Int64
    Dim C5, Cs5, D5, Eb5, E5, F5, Fs5, G5, Ab5, A5, Bb5, B5 As Int64
    Dim C6, Cs6, D6, Eb6, E6, F6, Fs6, G6, Ab6, A6, Bb6, B6 As Int64
    Dim C7, Cs7, D7, Eb7, E7, F7, Fs7, G7, Ab7, A7, Bb7, B7 As Int64
    ''' <summary>
    ''' C is the only name declared with the digit 8; InitialiseNotes sets it to 16.3515 × 256 =
    ''' 4185.984, stored as 4186.
    ''' </summary>
    Dim C8 As Int64
    ''' <summary>
    ''' Recomputes every field from the twelve Double literals declared at its top, so calling it
    ''' again writes the same values. Each assignment multiplies a Double and then narrows the
    ''' result to Int64. Visual Basic does that narrowing by rounding to the nearest whole number,
    ''' with halves going to the even neighbour, not by truncating.
    ''' </summary>
    Public Sub InitialiseNotes()
        ' The values here are small literals multiplied by at most 256, so no multiplication or
        ' conversion in this body can overflow. The Catch discards anything that is raised anyway.
        Try
            ' These locals reuse the field names C1 through B1, so inside this method an
            ' unqualified C1 means the Double local, and the field must be written Me.C1. The
            ' locals keep full precision, and every octave below is derived from them, not from a
            ' rounded field.
            Dim C1 As Double = 16.3515
            Dim Cs1 As Double = 17.324
            Dim D1 As Double = 18.354
            Dim Eb1 As Double = 19.4455
            Dim E1 As Double = 20.6015
            Dim F1 As Double = 21.827
            Dim Fs1 As Double = 23.1245
            Dim G1 As Double = 24.4995
            Dim Ab1 As Double = 25.9565
            Dim A1 As Double = 27.5
            Dim Bb1 As Double = 29.135
            Dim B1 As Double = 30.868
            ' Octave-1 fields get twice the local value: 16.3515 × 2 = 32.703, stored as 33. The
            ' Me. qualifier is what makes this reach the field; without it the statement would
            ' assign the shadowing local and leave the field at 0.
            Me.C1 = C1 * 2
            Me.Cs1 = Cs1 * 2
            Me.D1 = D1 * 2
            Me.Eb1 = Eb1 * 2
            Me.E1 = E1 * 2
            Me.F1 = F1 * 2
            Me.Fs1 = Fs1 * 2
            Me.G1 = G1 * 2
            Me.Ab1 = Ab1 * 2
            Me.A1 = A1 * 2
            Me.Bb1 = Bb1 * 2
            Me.B1 = B1 * 2 '*  61.7354
            'octave 2
            C2 = C1 * 4
            ' C2 above and the lines down to B2 omit Me. because the fields C2 to B2 have no local
            ' namesake, so the plain name already targets the field. The right-hand names still
            ' read the unrounded locals; for example D2 = 18.354 × 4 = 73.416, stored as 73.
            Cs2 = Cs1 * 4
            D2 = D1 * 4
            Eb2 = Eb1 * 4
            E2 = E1 * 4
            F2 = F1 * 4
            Fs2 = Fs1 * 4
            G2 = G1 * 4
            Ab2 = Ab1 * 4
            A2 = A1 * 4
            Bb2 = Bb1 * 4
            B2 = B1 * 4 ' 123.471
            'octave 3
            Me.C3 = C1 * 8 '* 130.813
            Me.Cs3 = Cs1 * 8
            Me.D3 = D1 * 8
            Me.Eb3 = Eb1 * 8
            Me.E3 = E1 * 8
            Me.F3 = F1 * 8
            Me.Fs3 = Fs1 * 8
            Me.G3 = G1 * 8
            Me.Ab3 = Ab1 * 8
            Me.A3 = A1 * 8
            Me.Bb3 = Bb1 * 8
            Me.B3 = B1 * 8 '*  246.942 
            'octave 4
            Me.C4 = C1 * 16 '* 261.626
            Me.Cs4 = Cs1 * 16
            Me.D4 = D1 * 16
            Me.Eb4 = Eb1 * 16
            Me.E4 = E1 * 16
            Me.F4 = F1 * 16
            Me.Fs4 = Fs1 * 16
            Me.G4 = G1 * 16
            Me.Ab4 = Ab1 * 16
            Me.A4 = A1 * 16
            Me.Bb4 = Bb1 * 16
            Me.B4 = B1 * 16 ' 493.884
            'octave 5
            Me.C5 = C1 * 32  '523.251
            Me.Cs5 = Cs1 * 32
            Me.D5 = D1 * 32
            Me.Eb5 = Eb1 * 32
            Me.E5 = E1 * 32
            Me.F5 = F1 * 32
            Me.Fs5 = Fs1 * 32
            Me.G5 = G1 * 32
            Me.Ab5 = Ab1 * 32
            Me.A5 = A1 * 32
            Me.Bb5 = Bb1 * 32
            Me.B5 = B1 * 32 ' 987.767
            'octave 6
            Me.C6 = C1 * 64 ' 1046.5
            Me.Cs6 = Cs1 * 64
            Me.D6 = D1 * 64
            Me.Eb6 = Eb1 * 64
            Me.E6 = E1 * 64
            Me.F6 = F1 * 64
            Me.Fs6 = Fs1 * 64
            Me.G6 = G1 * 64
            Me.Ab6 = Ab1 * 64
            Me.A6 = A1 * 64
            Me.Bb6 = Bb1 * 64
            Me.B6 = B1 * 64 '1975.53
            'octave7
            Me.C7 = C1 * 128 '2093
            Me.Cs7 = Cs1 * 128
            Me.D7 = D1 * 128
            Me.Eb7 = Eb1 * 128
            Me.E7 = E1 * 128
            Me.F7 = F1 * 128
            Me.Fs7 = Fs1 * 128
            Me.G7 = G1 * 128
            Me.Ab7 = Ab1 * 128
            Me.A7 = A1 * 128
            Me.Bb7 = Bb1 * 128
            ' Once this row and the C8 line after it run, every field from C1 to C8 holds a
            ' nonzero value.
            Me.B7 = B1 * 128
            'octave8
            Me.C8 = C1 * 256
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Plays one fixed tune by pairing pitch fields with literal durations in milliseconds. Every
    ''' call blocks until its tone ends, so the method runs for at least the sum of all its
    ''' durations. It depends on InitialiseNotes having run. The lowest field it passes is E2 (82
    ''' Hz) and the highest is E7 (2637 Hz), both inside the 37 to 32767 Hz range Console.Beep
    ''' accepts.
    ''' </summary>
    Public Sub Play_FantasieImpromtu()

        ' One Try covers the whole tune. If any call throws, for example on a platform that does
        ' not support the frequency-and-duration overload of Console.Beep, the remaining tones are
        ' skipped and the empty Catch returns normally to the caller.
        Try
            '1st phrase
            '1st line
            Console.Beep(G3, 400)  'G 
            ' After the 400 ms G3 above come 24 tones of 150 ms: the six-tone figure Cs3, Ab3,
            ' Cs4, E4, Cs4, Ab3 played four times. The whole opening lasts 400 + 24 × 150 = 4000
            ' ms.
            Console.Beep(Cs3, 150) 'E
            Console.Beep(Ab3, 150) 'E
            Console.Beep(Cs4, 150)  'B
            Console.Beep(E4, 150)  'B
            Console.Beep(Cs4, 150)  'B
            Console.Beep(Ab3, 150)  'B
            Console.Beep(Cs3, 150) 'E
            Console.Beep(Ab3, 150) 'E
            Console.Beep(Cs4, 150)  'B
            Console.Beep(E4, 150)  'B
            Console.Beep(Cs4, 150)  'B
            Console.Beep(Ab3, 150)  'B

            Console.Beep(Cs3, 150) 'E
            Console.Beep(Ab3, 150) 'E
            Console.Beep(Cs4, 150)  'B
            Console.Beep(E4, 150)  'B
            Console.Beep(Cs4, 150)  'B
            Console.Beep(Ab3, 150)  'B
            Console.Beep(Cs3, 150) 'E
            Console.Beep(Ab3, 150) 'E
            Console.Beep(Cs4, 150)  'B
            Console.Beep(E4, 150)  'B
            Console.Beep(Cs4, 150)  'B
            Console.Beep(Ab3, 150)  'B
            ' From here the tune moves in groups that each total 902 ms: 112, 38, 75, 75, 38, 94,
            ' 38, 94, 38, 75, 75, 38, 112. Most later groups split the first 112 into two 56 ms
            ' calls (56 + 56 = 112), giving 14 calls with the same total. Changing one duration
            ' therefore shifts the group's length unless another is adjusted to match.
            Console.Beep(Cs3, 112)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(A4, 75) 'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Ab4, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(G4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(E5, 112) 'E

            ' In this group the calls in positions 1, 4, 6, 8, 11 and 13 (E3, Ab3, Cs4, E4, Cs4,
            ' Ab3) sit in octaves 3 and 4, while the rest sit in octave 5. This spreads two pitch
            ' lines across one sequence of single tones.
            Console.Beep(E3, 56) 'E
            Console.Beep(Eb5, 56) 'E
            Console.Beep(Cs5, 38) 'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Eb5, 75) 'E
            Console.Beep(Cs4, 38) 'E
            Console.Beep(Cs5, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(C5, 94)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(E5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(Ab5, 112) 'E


            ' This group and the next repeat the two just played call for call, so that 13-call
            ' and 14-call pair sounds twice in a row.
            Console.Beep(Cs3, 112)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(A4, 75) 'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Ab4, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(G4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(E5, 112) 'E

            Console.Beep(E3, 56) 'E
            Console.Beep(Eb5, 56) 'E
            Console.Beep(Cs5, 38) 'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Eb5, 75) 'E
            Console.Beep(Cs4, 38) 'E
            Console.Beep(Cs5, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(C5, 94)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(E5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(Ab5, 112) 'E

            ' Two consecutive 56 ms Eb3 calls fill the 112 ms slot that one Cs3 call fills at the
            ' start of the 13-call groups.
            Console.Beep(Eb3, 56) 'E
            Console.Beep(Eb3, 56) 'E
            Console.Beep(A4, 38)  'E
            Console.Beep(A3, 75) 'E
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Eb5, 94)  'E
            Console.Beep(Fs4, 38)  'E
            Console.Beep(Fs5, 94)  'E
            Console.Beep(A5, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Cs6, 75)  'E
            Console.Beep(A3, 38)  'E
            Console.Beep(Eb6, 112) 'E
            '***********************************************
            'eighth note line

            Console.Beep(B6, 56)  'E
            ' This group, together with the B6 call above, reaches B6 = 30.868 × 64 = 1975.552 →
            ' 1976 Hz, the highest tone so far. Its first call is the high tone and its second is
            ' the low Fs3.
            Console.Beep(Fs3, 56)  'E
            Console.Beep(A6, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Ab6, 75)  'E
            Console.Beep(Eb4, 38)  'E
            Console.Beep(Fs6, 94)  'E
            Console.Beep(A4, 38)  'E
            Console.Beep(E6, 94)  'E
            Console.Beep(Eb6, 38)  'E
            Console.Beep(Eb4, 75)  'E
            Console.Beep(Fs6, 75)  'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Cs6, 112) 'E


            ' Ab2 = 25.9565 × 4 = 103.826 → 104 Hz, so this group opens roughly an octave below
            ' the Ab3 used elsewhere. That tone, 25.9565 × 8 = 207.652 → 208, is almost exactly
            ' double it.
            Console.Beep(Ab2, 56)  'E
            Console.Beep(C5, 56)  'E
            Console.Beep(Eb5, 38)  'E
            Console.Beep(Eb3, 75)  'E
            Console.Beep(A5, 75)  'E
            Console.Beep(Fs3, 38)  'E
            Console.Beep(Ab5, 94)  'E
            Console.Beep(C4, 38)  'E
            Console.Beep(Fs5, 94)  'E
            Console.Beep(A5, 38)  'E
            Console.Beep(Fs4, 75)  'E
            Console.Beep(E5, 75)  'E
            Console.Beep(Eb3, 38)  'E
            Console.Beep(Eb5, 112) 'E

            ' Here the opening pair puts Fs5 before the low Ab2, so the first 56 ms sounds the
            ' higher pitch. The group still totals 902 ms and ends on A4 at 440 Hz.
            Console.Beep(Fs5, 56) 'E
            Console.Beep(Ab2, 56)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Eb3, 75)  'E
            Console.Beep(C5, 75)  'E
            Console.Beep(Fs3, 38)  'E
            Console.Beep(Eb5, 94)  'E
            Console.Beep(B4, 38)  'E
            Console.Beep(A4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Fs3, 75)  'E
            Console.Beep(B4, 75)  'E
            Console.Beep(Eb3, 38)  'E
            Console.Beep(A4, 112)  'E

            '******************************************************************************
            'Repeat of line 1
            '******************************************************************************
            Console.Beep(Cs3, 112)  'E
            ' With the Cs3 call above, this group and the next replay the first 13-call and
            ' 14-call groups tone for tone.
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(A4, 75) 'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Ab4, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(G4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(E5, 112) 'E

            Console.Beep(E3, 56) 'E
            Console.Beep(Eb5, 56) 'E
            Console.Beep(Cs5, 38) 'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Eb5, 75) 'E
            Console.Beep(Cs4, 38) 'E
            Console.Beep(Cs5, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(C5, 94)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(E5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(Ab5, 112) 'E

            ' The durations match the first 13-call group. The differences are that the fourth
            ' call is Bb4 instead of A4 and both Cs4 calls become Bb3, the three calls marked with
            ' asterisks.
            Console.Beep(Cs3, 112)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Bb4, 75) ' *
            Console.Beep(Bb3, 38)  'E *
            Console.Beep(Ab4, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(G4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Bb3, 75) ' *
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(E5, 112) 'E

            Console.Beep(E3, 56) 'E
            Console.Beep(Eb5, 56) 'E
            Console.Beep(Cs5, 38) 'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Eb5, 75) 'E
            Console.Beep(A3, 38) '*
            Console.Beep(Cs5, 94)  'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(C5, 94)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(A3, 75) '*
            Console.Beep(E5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(Ab5, 112) 'E

            ' From here the groups keep the 14-call duration pattern but move the upper tones
            ' around. This one swaps the usual second-position Eb5 and third-position Cs5 for Eb5
            ' and E5, and ends on Ab5 at 831 Hz.
            Console.Beep(Eb3, 56) 'E
            Console.Beep(Eb5, 56) 'E
            Console.Beep(E5, 38)  'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(Eb5, 75) 'E
            Console.Beep(B3, 38)  'E
            Console.Beep(D5, 94) '*
            Console.Beep(Eb4, 38) 'E
            Console.Beep(Eb5, 94)  'E
            Console.Beep(B5, 38)   '*
            Console.Beep(B3, 75)   '*
            Console.Beep(Bb5, 75)   '*
            Console.Beep(Ab3, 38)   'E
            Console.Beep(Ab5, 112) '*

            ' E6 here is 20.6015 × 64 = 1318.496, stored as 1318. It sits in a 38 ms slot, so the
            ' highest tone of the group is also one of its shortest.
            Console.Beep(Eb3, 56) 'E
            Console.Beep(G5, 56)  '*
            Console.Beep(E6, 38)  '*
            Console.Beep(Bb3, 75) 'E
            Console.Beep(Eb6, 75)  '*
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Cs6, 94)  'E
            Console.Beep(G4, 38)   '*
            Console.Beep(B5, 94)   '*
            Console.Beep(A5, 38)   '*
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Ab5, 75)  '*
            Console.Beep(Bb3, 38)  'E
            Console.Beep(Fs5, 112)  '*

            Console.Beep(Ab2, 56)  'E
            Console.Beep(Bb5, 56)  '*
            Console.Beep(Ab5, 38)  '*
            Console.Beep(Eb3, 75)  'E
            Console.Beep(B5, 75)  '*
            Console.Beep(Ab3, 38)  'E
            Console.Beep(D5, 94)   '*
            Console.Beep(B3, 38)   '*
            Console.Beep(E5, 94)   '*
            Console.Beep(Eb5, 38)  '*
            Console.Beep(Ab3, 75)  'E
            Console.Beep(Ab5, 75)  '*
            Console.Beep(Eb3, 38)  'E
            Console.Beep(Bb4, 112)  '*

            Console.Beep(Ab2, 56)    '*
            Console.Beep(D5, 56)    '*
            Console.Beep(B4, 38)     '*
            Console.Beep(Eb3, 75)    'E
            Console.Beep(Eb5, 75)    'E
            Console.Beep(Ab3, 38)    'E
            Console.Beep(G4, 94)     '*
            Console.Beep(B3, 38)     '*
            Console.Beep(A4, 94)     '*
            Console.Beep(Ab4, 38)    '*
            Console.Beep(Ab3, 75)    'E
            Console.Beep(Fs4, 75)    '*
            Console.Beep(Eb3, 38)    'E
            Console.Beep(Ab4, 112)   '*

            ' This group is written out in full and replayed call for call twice more further
            ' down. One further copy lowers only its eighth call from A3 to Ab3. Editing one copy
            ' does not change the others.
            Console.Beep(A2, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Ab5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            ' This group recurs call for call twice more below, each time right after a group that
            ' opens A2, Ab4, Ab5.
            Console.Beep(A2, 56)
            Console.Beep(F4, 56)
            Console.Beep(F5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            Console.Beep(B2, 56)
            Console.Beep(Cs3, 56)
            Console.Beep(Cs4, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Fs4, 75)
            Console.Beep(A3, 38)
            Console.Beep(A4, 94)
            Console.Beep(B3, 38)
            Console.Beep(Eb4, 94)
            Console.Beep(Eb5, 38)
            Console.Beep(A3, 75)
            Console.Beep(Fs4, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(A4, 112)

            Console.Beep(E2, 56)
            Console.Beep(E4, 56)
            Console.Beep(E5, 38)
            Console.Beep(B2, 75)
            Console.Beep(Ab4, 75)
            Console.Beep(E3, 38)
            Console.Beep(B4, 94)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(Ab5, 38)
            Console.Beep(E3, 75)
            Console.Beep(B4, 75)
            Console.Beep(B2, 38)
            Console.Beep(E5, 112)

            Console.Beep(A2, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Ab5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(Ab3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            Console.Beep(A2, 56)
            Console.Beep(F4, 56)
            Console.Beep(F5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            Console.Beep(B2, 56)
            Console.Beep(F4, 56)
            Console.Beep(F5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(B4, 75)
            Console.Beep(A3, 38)
            Console.Beep(Eb5, 94)
            Console.Beep(B3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(A3, 75)
            Console.Beep(B4, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Eb5, 112)

            Console.Beep(E2, 56)
            Console.Beep(A4, 56)
            Console.Beep(A5, 38)
            Console.Beep(B2, 75)
            Console.Beep(B4, 75)
            Console.Beep(E3, 38)
            Console.Beep(E5, 94)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(Ab5, 38)
            Console.Beep(E3, 75)
            Console.Beep(B4, 75)
            Console.Beep(B2, 38)
            Console.Beep(E5, 112)

            Console.Beep(A2, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Ab5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            Console.Beep(A2, 56)
            Console.Beep(F4, 56)
            Console.Beep(F5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            Console.Beep(B2, 56)
            Console.Beep(Cs4, 56)
            Console.Beep(Cs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Fs4, 75)
            Console.Beep(A3, 38)
            Console.Beep(A4, 94)
            Console.Beep(B3, 38)
            Console.Beep(Eb4, 94)
            Console.Beep(Eb5, 38)
            Console.Beep(A3, 75)
            Console.Beep(Fs4, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(A4, 112)

            Console.Beep(E2, 56)
            Console.Beep(E4, 56)
            Console.Beep(E5, 38)
            Console.Beep(B2, 75)
            Console.Beep(Ab4, 75)
            Console.Beep(E3, 38)
            Console.Beep(B4, 94)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(Ab5, 38)
            Console.Beep(E3, 75)
            Console.Beep(B4, 75)
            Console.Beep(B2, 38)
            Console.Beep(E5, 112)

            Console.Beep(A2, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Ab5, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Fs4, 94)
            Console.Beep(Fs5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Cs5, 112)

            ' This group lifts the upper tones an octave: it reaches Eb6 (19.4455 × 64 = 1244.512
            ' → 1245) and Cs6 in its short 38 ms slots, over the same low Cs3 and Fs3 tones used
            ' in the A2 groups above.
            Console.Beep(A2, 56)
            Console.Beep(Eb5, 56)
            Console.Beep(Eb6, 38)
            Console.Beep(Cs3, 75)
            Console.Beep(Fs5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(A5, 94)
            Console.Beep(A3, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(Cs6, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Fs5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(A5, 112)

            ' This group and the nine after it share one skeleton. Calls four to seven are Eb3,
            ' Eb5, Fs3, Fs5, and the last four are Fs3, Eb5, a low tone and Fs5. From group to
            ' group only the first three calls and the 38, 94, 38 trio in the middle change.
            Console.Beep(Ab2, 56)
            Console.Beep(Cs5, 56)
            Console.Beep(Cs6, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(C4, 38)
            Console.Beep(C5, 94)
            Console.Beep(C6, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            ' This group differs from the previous one only in its second and third calls: C5 and
            ' C6 instead of Cs5 and Cs6.
            Console.Beep(Ab2, 56)
            Console.Beep(C5, 56)
            Console.Beep(C6, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(C4, 38)
            Console.Beep(C5, 94)
            Console.Beep(C6, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(A2, 56)
            Console.Beep(C5, 56)
            Console.Beep(C6, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(B3, 38)
            Console.Beep(B4, 94)
            Console.Beep(B5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(Bb2, 56)
            Console.Beep(B4, 56)
            Console.Beep(B5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(Bb3, 38)
            Console.Beep(Bb4, 94)
            Console.Beep(Bb5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(C3, 56)
            Console.Beep(Bb4, 56)
            Console.Beep(Bb5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(A4, 94)
            Console.Beep(A5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(C3, 56)
            Console.Beep(A4, 56)
            Console.Beep(A5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(A4, 94)
            Console.Beep(A5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(A2, 56)
            Console.Beep(C5, 56)
            Console.Beep(C6, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(B3, 38)
            Console.Beep(B4, 94)
            Console.Beep(B5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(Bb2, 56)
            Console.Beep(B4, 56)
            Console.Beep(B5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(Bb3, 38)
            Console.Beep(Bb4, 94)
            Console.Beep(Bb5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Cs3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(B2, 56)
            Console.Beep(Bb4, 56)
            Console.Beep(Bb5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(A3, 38)
            Console.Beep(A4, 94)
            Console.Beep(A5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            Console.Beep(C3, 56)
            Console.Beep(A4, 56)
            Console.Beep(A5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(Ab5, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Fs5, 112)

            ' This group and the seven that follow replay, call for call, the eight groups that
            ' began with the first 13-call group and ended on A4. Each is again 902 ms.
            Console.Beep(Cs3, 112)
            Console.Beep(Ab4, 38)
            Console.Beep(Ab3, 75)
            Console.Beep(A4, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(E4, 38)
            Console.Beep(G4, 94)
            Console.Beep(Ab4, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(Cs5, 75)
            Console.Beep(Ab3, 38)
            Console.Beep(E5, 112)

            Console.Beep(E3, 56)
            Console.Beep(Eb5, 56)
            Console.Beep(Cs5, 38)
            Console.Beep(Ab3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(E4, 38)
            Console.Beep(C5, 94)
            Console.Beep(Cs5, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(E5, 75)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab5, 112)

            Console.Beep(Cs3, 112)
            Console.Beep(Ab4, 38)
            Console.Beep(Ab3, 75)
            Console.Beep(A4, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Ab4, 94)
            Console.Beep(E4, 38)
            Console.Beep(G4, 94)
            Console.Beep(Ab4, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(Cs5, 75)
            Console.Beep(Ab3, 38)
            Console.Beep(E5, 112)

            Console.Beep(E3, 56)
            Console.Beep(Eb5, 56)
            Console.Beep(Cs5, 38)
            Console.Beep(Ab3, 75)
            Console.Beep(Eb5, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Cs5, 94)
            Console.Beep(E4, 38)
            Console.Beep(C5, 94)
            Console.Beep(Cs5, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(E5, 75)
            Console.Beep(Ab3, 38)
            Console.Beep(Ab5, 112)

            Console.Beep(Eb3, 56)
            Console.Beep(Eb3, 56)
            Console.Beep(A4, 38)
            Console.Beep(A3, 75)
            Console.Beep(Cs5, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Eb5, 94)
            Console.Beep(Fs4, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(A5, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(Cs6, 75)
            Console.Beep(A3, 38)
            Console.Beep(Eb6, 112)

            Console.Beep(B6, 56)
            Console.Beep(Fs3, 56)
            Console.Beep(A6, 38)
            Console.Beep(Cs4, 75)
            Console.Beep(Ab6, 75)
            Console.Beep(Eb4, 38)
            Console.Beep(Fs6, 94)
            Console.Beep(A4, 38)
            Console.Beep(E6, 94)
            Console.Beep(Eb6, 38)
            Console.Beep(Eb4, 75)
            Console.Beep(Fs6, 75)
            Console.Beep(Cs4, 38)
            Console.Beep(Cs6, 112)

            Console.Beep(Ab2, 56)
            Console.Beep(C5, 56)
            Console.Beep(Eb5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(A5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Ab5, 94)
            Console.Beep(C4, 38)
            Console.Beep(Fs5, 94)
            Console.Beep(A5, 38)
            Console.Beep(Fs4, 75)
            Console.Beep(E5, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(Eb5, 112)

            Console.Beep(Fs5, 56)
            Console.Beep(Ab2, 56)
            Console.Beep(Cs5, 38)
            Console.Beep(Eb3, 75)
            Console.Beep(C5, 75)
            Console.Beep(Fs3, 38)
            Console.Beep(Eb5, 94)
            Console.Beep(B4, 38)
            Console.Beep(A4, 94)
            Console.Beep(Ab4, 38)
            Console.Beep(Fs3, 75)
            Console.Beep(B4, 75)
            Console.Beep(Eb3, 38)
            Console.Beep(A4, 112)

            '********************************************************************
            'repeat of line 5, except for * cases which have go up one octave
            '********************************************************************
            Console.Beep(Cs3, 112)   'E
            ' With the Cs3 call above, this group and the next replay the first 13-call and
            ' 14-call groups once more. The changes the banner above describes begin with the Fs3
            ' group after them.
            Console.Beep(Ab4, 38)   'E
            Console.Beep(Ab3, 75) 'E
            Console.Beep(A4, 75) 'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Ab4, 94)  'E
            Console.Beep(E4, 38)  'E
            Console.Beep(G4, 94)  'E
            Console.Beep(Ab4, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(Cs5, 75)  'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(E5, 112) 'E

            Console.Beep(E3, 56)   'E
            Console.Beep(Eb5, 56)  'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Ab3, 75)  'E
            Console.Beep(Eb5, 75)  'E
            Console.Beep(Cs4, 38)  'E
            Console.Beep(Cs5, 94)  'E
            Console.Beep(E4, 38)   'E
            Console.Beep(C5, 94)   'E
            Console.Beep(Cs5, 38)  'E
            Console.Beep(Cs4, 75)  'E
            Console.Beep(E5, 75)   'E
            Console.Beep(Ab3, 38)  'E
            Console.Beep(Ab5, 112) 'E

            ' The calls marked with asterisks carry the banner's changes, and the calls marked E
            ' keep their earlier pitches. Every duration still follows the 14-call pattern that
            ' sums to 902 ms.
            Console.Beep(Fs3, 56)     'E
            Console.Beep(E5, 56)      '*
            Console.Beep(Eb5, 38)     '*
            Console.Beep(Cs4, 75)      'E
            Console.Beep(E5, 75)      '*
            Console.Beep(Eb4, 38)     'E
            Console.Beep(Eb5, 94)      '*
            Console.Beep(A4, 38)      '*
            Console.Beep(D5, 94)      '*
            Console.Beep(Eb5, 38)     '*
            Console.Beep(Eb4, 75)     'E
            Console.Beep(Fs5, 75)     '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(A5, 112)     '*

            Console.Beep(Ab3, 56)    '*
            Console.Beep(Fs5, 56)    '*
            Console.Beep(F5, 38)      '*
            Console.Beep(Cs4, 75)     'E
            Console.Beep(Fs5, 75)     '*
            Console.Beep(F4, 38)      'E
            Console.Beep(F5, 94)      '*
            Console.Beep(B4, 38)     '*
            Console.Beep(E5, 94)     '*
            Console.Beep(F5, 38)      '*
            Console.Beep(F4, 75)      'E
            Console.Beep(Ab5, 75)     '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(Cs6, 112)     '*

            ' This group opens with one 112 ms A3 instead of two 56 ms calls, the 13-call form,
            ' and still totals 902 ms.
            Console.Beep(A3, 112)      'E
            Console.Beep(Cs5, 38) '*
            Console.Beep(Cs3, 75) 'E
            Console.Beep(D5, 75) '*
            Console.Beep(Fs4, 38)  'E
            Console.Beep(Cs5, 94) '*
            Console.Beep(A4, 38) '*
            Console.Beep(C5, 94) '*
            Console.Beep(Cs5, 38)  '*
            Console.Beep(Fs4, 75)   'E
            Console.Beep(Fs5, 75)   '*
            Console.Beep(Cs3, 38)  'E
            Console.Beep(A5, 112)   '*
            '******************************************************************************

            Console.Beep(Ab3, 56)    '*
            ' With the Ab3 call above, this group repeats the Ab3 group two groups earlier call
            ' for call.
            Console.Beep(Fs5, 56)    '*
            Console.Beep(F5, 38)      '*
            Console.Beep(Cs4, 75)     'E
            Console.Beep(Fs5, 75)     '*
            Console.Beep(F4, 38)      'E
            Console.Beep(F5, 94)      '*
            Console.Beep(B4, 38)     '*
            Console.Beep(E5, 94)     '*
            Console.Beep(F5, 38)      '*
            Console.Beep(F4, 75)      'E
            Console.Beep(Ab5, 75)     '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(Cs6, 112)     '*

            Console.Beep(A3, 56)     '*
            Console.Beep(Ab5, 56)    '*
            Console.Beep(Fs5, 38)      '*
            Console.Beep(Cs4, 75)      'E
            Console.Beep(Ab5, 75)      '*
            Console.Beep(Fs4, 38)     'E
            Console.Beep(Fs5, 94)      '*
            Console.Beep(A4, 38)      '*
            Console.Beep(F5, 94)      '*
            Console.Beep(Fs5, 38)     '*
            Console.Beep(Fs4, 75)     'E
            Console.Beep(A5, 75)      '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(Cs6, 112)     '*

            Console.Beep(C3, 56)      '*
            Console.Beep(A5, 56)      '*
            Console.Beep(Ab5, 38)     '*
            Console.Beep(Fs3, 75)     'E
            Console.Beep(A5, 75)      '*
            Console.Beep(Ab3, 38)     'E
            Console.Beep(Ab5, 94)    '*
            Console.Beep(Eb4, 38)    '*
            Console.Beep(G5, 94)     '*
            Console.Beep(Ab5, 38)     '*
            Console.Beep(Ab3, 75)     'E
            Console.Beep(C6, 75)     '*
            Console.Beep(Fs3, 38)     'E
            Console.Beep(Eb6, 112)    '*

            Console.Beep(Cs3, 56)    '*
            Console.Beep(Ab5, 56)     '*
            Console.Beep(A5, 38)     '*
            Console.Beep(Ab3, 75)    'E
            Console.Beep(Ab5, 75)    '*
            Console.Beep(Cs4, 38)    'E
            Console.Beep(G5, 94)     '*
            Console.Beep(E4, 38)     '*
            Console.Beep(Ab5, 94)     '*
            Console.Beep(E6, 38)     '*
            Console.Beep(Cs4, 75)    'E
            Console.Beep(Eb6, 75)    '*
            Console.Beep(Ab3, 38)    'E
            Console.Beep(D6, 112)    '*

            Console.Beep(Eb3, 56)     '*
            Console.Beep(Cs6, 56)     '*
            Console.Beep(C6, 38)      '*
            Console.Beep(Ab3, 75)    'E
            Console.Beep(B5, 75)     '*
            Console.Beep(C4, 38)      'E
            Console.Beep(Bb5, 94)     '*
            Console.Beep(Fs4, 38)      '*
            Console.Beep(A5, 94)      '*
            Console.Beep(Ab5, 38)      '*
            Console.Beep(C4, 75)      'E
            Console.Beep(G5, 75)      '*
            Console.Beep(Ab3, 38)      'E
            Console.Beep(Fs5, 112)    '*

            Console.Beep(E3, 56)    '*
            Console.Beep(E5, 56)    '*
            Console.Beep(Fs5, 38)     '*
            Console.Beep(Ab3, 75)      'E
            Console.Beep(E5, 75)     '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(Eb5, 94)    '*
            Console.Beep(E4, 38)     '*
            Console.Beep(E5, 94)      '*
            Console.Beep(E6, 38)      '*
            Console.Beep(Cs4, 75)     'E
            Console.Beep(Eb6, 75)     '*
            Console.Beep(Ab3, 38)      'E
            Console.Beep(D6, 112)     '*

            Console.Beep(Fs3, 56)     '*
            Console.Beep(Cs6, 56)     '*
            Console.Beep(C6, 38)      '*
            Console.Beep(Cs4, 75)     'E
            Console.Beep(B5, 75)      '*
            Console.Beep(Eb4, 38)     'E
            Console.Beep(Bb5, 94)     '*
            Console.Beep(A4, 38)      '*
            Console.Beep(A5, 94)      '*
            Console.Beep(Ab5, 38)     '*
            Console.Beep(Eb4, 75)     'E
            Console.Beep(G5, 75)      '*
            Console.Beep(Cs4, 38)      'E
            Console.Beep(Fs5, 112)     '*

            ' The group pattern ends here: four 56 ms tones rising Ab3, Cs4, E4, Ab4 make 224 ms,
            ' followed by single 112 ms tones.
            Console.Beep(Ab3, 56)     'E
            Console.Beep(Cs4, 56)     '*
            Console.Beep(E4, 56)      '*
            Console.Beep(Ab4, 56) 'E

            ' Ab6 = 25.9565 × 64 = 1661.216 → 1661 and A6 = 27.5 × 64 = 1760. After these two, the
            ' next four calls step down Fs6, F6, E6, ending on a 56 ms Eb6.
            Console.Beep(Ab6, 112) ' *
            Console.Beep(A6, 112)  ' *

            Console.Beep(Fs6, 112) ' * same as g#
            Console.Beep(F6, 112) '*
            Console.Beep(E6, 112)
            Console.Beep(Eb6, 56)

            ' Four 14 ms tones (G3, Cs4, E4, A4) rise into the 56 ms D5. That makes 4 × 14 + 56 =
            ' 112 ms in all, the same span as one of the long tones around it.
            Console.Beep(G3, 14) '*
            Console.Beep(Cs4, 14) '*
            Console.Beep(E4, 14) '*
            Console.Beep(A4, 14) '*
            Console.Beep(D5, 56) '*

            ' These 23 calls descend from Cs6 to Cs4, each lower than the one before, and each
            ' lasts 112 ms, so the run takes 23 × 112 = 2576 ms.
            Console.Beep(Cs6, 112) '*
            Console.Beep(C6, 112) '*
            Console.Beep(B5, 112) '*
            Console.Beep(Bb5, 112) '*
            Console.Beep(A5, 112) '*
            Console.Beep(Ab5, 112) '*
            Console.Beep(G5, 112) '*
            Console.Beep(Fs5, 112) '*
            Console.Beep(F5, 112) '*
            Console.Beep(E5, 112) '*
            Console.Beep(Eb5, 112) '*
            Console.Beep(D5, 112) '*
            Console.Beep(Cs5, 112) '*
            Console.Beep(C5, 112) '*
            Console.Beep(B4, 112) '*
            Console.Beep(Bb4, 112) '*
            Console.Beep(A4, 112) '*
            Console.Beep(Ab4, 112) '*
            Console.Beep(G4, 112) '*
            Console.Beep(Fs4, 112) '*
            Console.Beep(F4, 112) '*
            Console.Beep(Eb4, 112) '*
            Console.Beep(Cs4, 112) '*
            ' Two 56 ms tones close the run: Ab3 (25.9565 × 8 = 207.652 → 208 Hz), then Ab2
            ' (103.826 → 104 Hz), about half its frequency.
            Console.Beep(Ab3, 56)
            Console.Beep(Ab2, 56)
            ' A 112 ms silence, the only rest in this tune. Console.Beep cannot express silence
            ' because its frequency must be at least 37 Hz, so a rest has to be a sleep.
            Thread.Sleep(112)

            ' From here until the closing 112 ms tones, the calls come in 14 five-call figures:
            ' two 56 ms tones, then three 112 ms tones, so 2 × 56 + 3 × 112 = 448 ms each and 6272
            ' ms in all. In every figure the second 112 ms tone is an octave above the third; here
            ' that is E7 at 2637 Hz over E6 at 1318 Hz.
            Console.Beep(A6, 56)  ' *
            Console.Beep(E5, 56)
            Console.Beep(Ab6, 112)  ' *
            Console.Beep(E7, 112) ' *
            Console.Beep(E6, 112)  ' *
            ' From this figure through the ninth, each figure's first 112 ms tone repeats the
            ' pitch the previous figure ended on (E6, Cs6, Ab5, and so on). The line therefore
            ' descends steadily until it settles around Cs4 and Ab3.
            Console.Beep(Fs6, 56)  ' *
            Console.Beep(Cs5, 56)
            Console.Beep(E6, 112)  ' *
            Console.Beep(Cs7, 112)  ' *
            Console.Beep(Cs6, 112)  ' *
            Console.Beep(Eb6, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Cs6, 112)  ' *
            Console.Beep(Ab6, 112)  ' *
            Console.Beep(Ab5, 112)  ' *
            Console.Beep(Cs6, 56)
            Console.Beep(E4, 56)
            Console.Beep(Ab5, 112)  ' *
            Console.Beep(E6, 112)  ' *
            Console.Beep(E5, 112)  ' *
            Console.Beep(Fs5, 56)
            Console.Beep(Cs4, 56)
            Console.Beep(E5, 112)  ' *
            Console.Beep(Cs6, 112)  ' *
            Console.Beep(Cs5, 112)  ' *
            Console.Beep(Eb5, 56)
            Console.Beep(Ab4, 56)
            Console.Beep(Cs5, 112)  ' *
            Console.Beep(Ab5, 112)  ' *
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(A4, 56)
            Console.Beep(E3, 56)
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(E5, 112)  ' *
            Console.Beep(E4, 112)  ' *
            Console.Beep(Fs4, 56)
            Console.Beep(Cs3, 56)
            Console.Beep(E4, 112)  ' *
            Console.Beep(Cs5, 112)  ' *
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(Ab2, 56)
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(Ab3, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(Ab2, 56)
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(Ab3, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(A2, 56)
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(A4, 112)  ' *
            Console.Beep(A3, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(Ab2, 56)
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(Ab3, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(G2, 56)
            Console.Beep(Cs4, 112) ' *
            Console.Beep(G4, 112)  ' *
            Console.Beep(G3, 112)  ' *
            Console.Beep(Eb4, 56)
            Console.Beep(Ab2, 56)
            Console.Beep(Cs4, 112)  ' *
            Console.Beep(Ab4, 112)  ' *
            Console.Beep(Ab3, 112)  ' *
            ' The 56 ms pairs stop here: three more 112 ms tones follow this one, and then the
            ' closing Cs3.
            Console.Beep(Eb4, 112)  ' *
            Console.Beep(C4, 112)
            Console.Beep(Ab4, 112)
            Console.Beep(Ab3, 112)
            ' Cs3 = 17.324 × 8 = 138.592, so this plays at 139 Hz for 1000 ms, the longest tone in
            ' the method. The method returns only after this call finishes.
            Console.Beep(Cs3, 1000)
        Catch ex As Exception

        End Try

    End Sub

    '******************************************************************************
    '* Super mario 3 all version,
    '* First version
    '*
    '*******************************************************************************
    Public Sub Play_Mario3Tune()
        ' This tune passes literal hertz values and durations straight to Console.Beep, so its
        ' sound does not depend on InitialiseNotes or the pitch fields. Most tones last 200 ms and
        ' held ones 400 ms. As in the other tune, the first exception ends playback, and the empty
        ' Catch hides it.
        Try
            ' The opening 14 calls play only once: twelve 200 ms tones and two 400 ms tones, 12 ×
            ' 200 + 2 × 400 = 3200 ms. The 1480 and 1568 here equal the Fs6 and G6 values
            ' InitialiseNotes computes (24.4995 × 64 = 1567.968 → 1568).
            Console.Beep(1480, 200)  '*      * F6#+
            Console.Beep(1568, 200)  '6       * G6
            Console.Beep(1568, 200)  '*       * G6
            Console.Beep(1568, 200)  '*       * G6
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(370, 200)   '*       * F4#
            Console.Beep(392, 200)   '*       * G4
            Console.Beep(370, 200)   '*       * F4#
            Console.Beep(392, 200)   '*       * G4
            Console.Beep(392, 400)   '*       * G4
            Console.Beep(196, 400)   '*       * G3
            ' Everything from this 740 Hz call through the closing 247 Hz run is played twice. The
            ' calls after that run repeat this block value for value, sleeps included, so a change
            ' to one pass has to be copied to the other to keep them alike.
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(880, 200)   '*       * A5
            Console.Beep(831, 200)   '*       * G5#
            Console.Beep(880, 200)   '*       * A5
            Console.Beep(988, 400)   '*       * B5
            Console.Beep(880, 200)   '*       * A5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(698, 200)   '*       * F5
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(740, 200)   '*       * F5#
            Console.Beep(784, 200)   '*       * G5
            Console.Beep(880, 200)   '*       * A5
            Console.Beep(831, 200)   '*       * G5#
            Console.Beep(880, 200)   '*       * A5
            Console.Beep(988, 400)   '*       * B5
            ' A 200 ms rest. Every sleep in this tune is 200 or 400 ms, a whole multiple of the
            ' 200 ms tone length, so rests stay on the same beat grid as the notes.
            Thread.Sleep(200)  '*       - Waits
            ' A 10 ms tone leads straight into a 200 ms tone just above it, here 1108 into 1175 Hz
            ' and next 1480 into 1568 Hz. Each such pair spans 210 ms, 10 ms more than a plain
            ' note.
            Console.Beep(1108, 10)   '*       G_^
            Console.Beep(1175, 200)  '_
            Console.Beep(1480, 10)   '_       G#_^
            Console.Beep(1568, 200)  '_
            Thread.Sleep(200)  '*       - Waits
            ' The first fifteen calls here match those that began the 740 Hz passage above. From
            ' the 659 Hz call on, the line steps downward instead of returning to 740.
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(831, 200)   '*       G5#
            Console.Beep(880, 200)   '*       A5
            Console.Beep(988, 400)   '*       B5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(698, 200)   '*       F5
            ' Each four-tone step of this descent drops a scale degree. The held 400 ms tones fall
            ' 880, 784, 698 Hz, and the run lands on 523 Hz before the rest.
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 400)   '*       A5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(784, 400)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(523, 200)   '*       C5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 400)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(494, 200)   '*       B4
            Console.Beep(523, 200)   '*       C5
            ' A 400 ms rest, twice the usual length, separates the descending line from the next
            ' section.
            Thread.Sleep(400)  '*       - Waits
            ' This section mostly alternates tones between about 300 and 500 Hz with higher ones.
            ' In three places a tone jumps to roughly double the one before for a single 200 ms
            ' step (880 to 1760, 784 to 1568, 698 to 1397) and then drops back.
            Console.Beep(349, 400)   '*               D4#
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(330, 200)   '*               E4
            Console.Beep(523, 200)   '*       C5      * C
            Console.Beep(494, 200)   '*       B4      * B
            Console.Beep(466, 200)   '*       A4#     * A4#
            Console.Beep(440, 200)   '*       A4      * A
            Console.Beep(494, 200)   '*       B4      B
            Console.Beep(523, 200)   '*       C5      * C
            Console.Beep(880, 200)   '*       A5      * A4
            Console.Beep(494, 200)   '*       B4      B
            Console.Beep(880, 200)   '*       A5      * A
            Console.Beep(1760, 200)  '*       A6
            Console.Beep(440, 200)   '*        A4     * A
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(440, 200)   '*                 A4
            Console.Beep(494, 200)   '*       B4      B4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(440, 200)   '*       A4      * A4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(1568, 200)  '*       G6      crept up by an octave each time after
            Console.Beep(392, 200)   '*                G4
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(392, 200)   '*                G4
            Console.Beep(440, 200)   '*        A4     * A4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(415, 200)   '*               G4#
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(1397, 200)  '*       F6
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(330, 200)   '*                E4
            Console.Beep(311, 200)   '*                D4
            Console.Beep(330, 200)   '*               E4
            Console.Beep(659, 200)   '*       E5      * E4
            Console.Beep(698, 400)   '*       F5      * F4
            Console.Beep(784, 400)   '*       G5      * G4
            ' These eighteen calls repeat the eighteen that started at the 440 Hz call after 466
            ' Hz above. Only the ending that follows the 392 Hz tone differs: it rises 659, 698,
            ' 740, 784 instead of leaping to 1397.
            Console.Beep(440, 200)   '*        A4      * A4
            Console.Beep(494, 200)   '*        B4      * B4
            Console.Beep(523, 200)   '*       C5      * c4
            Console.Beep(880, 200)   '*       A5      * A4
            Console.Beep(494, 200)   '*        B4      * B4
            Console.Beep(880, 200)   '*       A5      * A
            Console.Beep(1760, 200)  '*       A6
            Console.Beep(440, 200)   '*        A4     * A
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(440, 200)   '*                 A4
            Console.Beep(494, 200)   '*       B4      B4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(440, 200)   '*       A4      * A4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(1568, 200)  '*       G6      crept up by an octave each time after
            Console.Beep(392, 200)   '*                G4
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(392, 200)   '*                G4
            Console.Beep(440, 200)   '*        A4     * A4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(659, 200)   '*       E5      * E4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(740, 200)   '*       F5#     * F4#
            Console.Beep(784, 200)   '*       G5      * G4#
            ' Four 200 ms tones at 392 Hz, then three at 196 Hz, exactly half the frequency.
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(196, 200)   '*                 G3
            ' 185 and 196 alternate, and then the tones rise 208, 220, 233, 247 Hz. Each is about
            ' 1.06 times the previous one, for example 220 / 208 ≈ 1.058, a semitone step that
            ' leads into the second pass.
            Console.Beep(185, 200)   '*       G#3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(185, 200)   '*       G#3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(208, 200)   '*       A3
            Console.Beep(220, 200)   '*       B3
            Console.Beep(233, 200)   '*       C4
            Console.Beep(247, 200)   '*       D4
            ' The second pass begins here. The 3200 ms opening is not replayed; from this call to
            ' the end the sequence matches the block that started at the first 740 Hz call after
            ' the opening.
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(831, 200)   '*       G5#
            Console.Beep(880, 200)   '*       A5
            Console.Beep(988, 400)   '*       B5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(831, 200)   '*       G5#
            Console.Beep(880, 200)   '*       A5
            Console.Beep(988, 400)   '*       B5
            ' The same 200 ms rest and 10 ms lead-in pairs as in the first pass, giving the same
            ' 210 ms pair length.
            Thread.Sleep(200)  '*       - Waits
            Console.Beep(1108, 10)   '*       G_^
            Console.Beep(1175, 200)  '_
            Console.Beep(1480, 10)   '_       G#_^
            Console.Beep(1568, 200)  '_
            Thread.Sleep(200)  '*       - Waits
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(740, 200)   '*       F5#
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(831, 200)   '*       G5#
            Console.Beep(880, 200)   '*       A5
            Console.Beep(988, 400)   '*       B5
            Console.Beep(880, 200)   '*       A5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(880, 400)   '*       A5
            Console.Beep(784, 200)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(784, 400)   '*       G5
            Console.Beep(698, 200)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(523, 200)   '*       C5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(698, 400)   '*       F5
            Console.Beep(659, 200)   '*       E5
            Console.Beep(587, 200)   '*       D5
            Console.Beep(494, 200)   '*       B4
            Console.Beep(523, 200)   '*       C5
            ' The second pass's 400 ms rest, matching the one before the 349 Hz section in the
            ' first pass.
            Thread.Sleep(400)  '*       - Waits
            Console.Beep(349, 400)   '*               D4#
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(330, 200)   '*               E4
            Console.Beep(523, 200)   '*       C5      * C
            Console.Beep(494, 200)   '*       B4      * B
            Console.Beep(466, 200)   '*       A4#     * A4#
            Console.Beep(440, 200)   '*       A4      * A
            Console.Beep(494, 200)   '*       B4      B
            Console.Beep(523, 200)   '*       C5      * C
            Console.Beep(880, 200)   '*       A5      * A4
            Console.Beep(494, 200)   '*       B4      B
            Console.Beep(880, 200)   '*       A5      * A
            Console.Beep(1760, 200)  '*       A6
            Console.Beep(440, 200)   '*        A4     * A
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(440, 200)   '*                 A4
            Console.Beep(494, 200)   '*       B4      B4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(440, 200)   '*       A4      * A4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(1568, 200)  '*       G6      crept up by an octave each time after
            Console.Beep(392, 200)   '*                G4
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(392, 200)   '*                G4
            Console.Beep(440, 200)   '*        A4     * A4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(415, 200)   '*               G4#
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(1397, 200)  '*       f6
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(330, 200)   '*                E4
            Console.Beep(311, 200)   '*               D4
            Console.Beep(330, 200)   '*               E4
            Console.Beep(659, 200)   '*       E5      * E4
            Console.Beep(698, 400)   '*       F5      * F4
            Console.Beep(784, 400)   '*       G5      * G4
            Console.Beep(440, 200)   '*        A4     * A4
            Console.Beep(494, 200)   '*        B4     * B4
            Console.Beep(523, 200)   '*       C5      * C4
            Console.Beep(880, 200)   '*       A5      * A4
            Console.Beep(494, 200)   '*        B4     * B4
            Console.Beep(880, 200)   '*       A5      * A
            Console.Beep(1760, 200)  '*       A6
            Console.Beep(440, 200)   '*        A4     * A
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(440, 200)   '*                 A4
            Console.Beep(494, 200)   '*       B4      B4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(440, 200)   '*       A4      * A4
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(1568, 200)  '*       G6      crept up by an octave each time after
            Console.Beep(392, 200)   '*                G4
            Console.Beep(349, 200)   '*                D4#
            Console.Beep(392, 200)   '*                G4
            Console.Beep(440, 200)   '*        A4     * A4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(659, 200)   '*       E5      * E4
            Console.Beep(698, 200)   '*       F5      * F4
            Console.Beep(740, 200)   '*       F5#     * F4#
            Console.Beep(784, 200)   '*       G5      * G4#
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(392, 200)   '*                 G4
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(185, 200)   '*       G#3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(185, 200)   '*       G#3
            Console.Beep(196, 200)   '*                 G3
            Console.Beep(208, 200)   '*       A3
            Console.Beep(220, 200)   '*       B3
            Console.Beep(233, 200)   '*       C4
            ' This is the final call of the second pass. After it the Try block ends and control
            ' returns to the caller, about half a second after the 208 Hz step began.
            Console.Beep(247, 200)   '*       D4
            'END MARIO 3 THEME TUNE

        Catch ex As Exception

        End Try

    End Sub
End Class
