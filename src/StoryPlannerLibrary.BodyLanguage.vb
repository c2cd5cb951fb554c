Option Compare Text

Partial Public Class StoryPlannerLibrary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills gstrBodyLanguages slots 0 to 55, so the array must have room for at least 56 entries
    ''' before this runs. Each slot's position is the number getBodyLanguageNdx returns for that
    ''' emotion.
    ''' </summary>
    Private Sub setBodyLanguagesFile()

        ' Each entry is one display-ready string: a title line, a blank line, a "Body Language"
        ' heading, then one line per sign, each indented three spaces. Entries end in vbCrLf so
        ' getBodyLanguageText can append its source line after them.
        gstrBodyLanguages(0) = "AMUSED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Smiling and throwing back her head laughing " & vbCrLf & "   -Slapping her thighs, stamping her feet, clapping her hands " & vbCrLf & "   -Shaking her head (That’s so wrong!) " & vbCrLf
        ' Slot 1 is found through the Case text "Angry/Aggressive" in getBodyLanguageNdx. The
        ' heading stored here is only displayed and is never compared, so editing it does not
        ' change which name opens this entry.
        gstrBodyLanguages(1) = "ANGRY/AGGRESSIVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Sharp movements, like shaking a fist, pointing, slashing, or slamming a fist on a table" & vbCrLf & "   -Flushed face, patchy red blotches" & vbCrLf & "   -Stabbing witha finger " & vbCrLf & "   -Tension in neck—chords standing out, veins throbbing—and jutting or tucked chin " & vbCrLf & "   -Arms akimbo, clenching fists  " & vbCrLf & "   -Entering someone else’s space and forcing them out " & vbCrLf & "   -Poofing up with a wide stance (I am big! Very big!), arms wide (Bring it!) " & vbCrLf & "   -Lowered eyebrows, squinting eyes, flared nose " & vbCrLf & "   -Teeth bared, jaw clenched, snarling" & vbCrLf
        ' Unlike most entries, this one ends with two vbCrLf. After getBodyLanguageText appends
        ' its own two line breaks, the window shows three blank lines before "Found online."
        ' instead of the two that entries ending in a single vbCrLf get.
        gstrBodyLanguages(2) = "ANNOYED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Pressing lips together into a thin line " & vbCrLf & "   -Narrowing eyes sometimes with slight head tilt (Why do you still exist?) " & vbCrLf & "   -Rolling eyes, often paired with a long-suffering sigh" & vbCrLf & vbCrLf
        ' Nine signs follow the heading, one per line. Each sign is a separate vbCrLf-joined
        ' piece, so adding or removing a sign means adding or removing a whole "   -..." & vbCrLf
        ' piece.
        gstrBodyLanguages(3) = "ANXIOUS" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Fidgeting, such as tearing grass into little pieces, playing with a ring, or chewing on a pencil" & vbCrLf & "   -playing with hair, stuttering " & vbCrLf & "   -Biting lower lip, swallowing unnecessarily " & vbCrLf & "   -Quickened breathing or holding breath " & vbCrLf & "   -Darting eyes " & vbCrLf & "   -Pallor, sweating, clammy palms " & vbCrLf & "   -Unusually high-pitched, nervous laughter " & vbCrLf & "   -Hunched shoulders " & vbCrLf & "   -Pacing" & vbCrLf
        ' Slot 4, reached when the caller passes "Attentive" in any letter case.
        gstrBodyLanguages(4) = "ATTENTIVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Slow head nodding with a furrowed brow " & vbCrLf & "   -Leaning forward, toward the speaker, and sitting up " & vbCrLf & "   -Taking notes " & vbCrLf & "   -Mimicking body language " & vbCrLf & "   -Looking over the top of her glasses" & vbCrLf
        ' The line ending in "Zuul.)" stays inside the string literal, so its parentheses and full
        ' stop are shown as written.
        gstrBodyLanguages(5) = "AWED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Slack-jawed, raised eyebrows, staring " & vbCrLf & "   -Frozen, slack body language (Self? What self? There is only Zuul.) " & vbCrLf & "   -Take a step back and put a hand to his heart" & vbCrLf & "   -Fixed gaze " & vbCrLf
        ' The heading line here reads "Body Language, like Boredom" rather than the plain "Body
        ' Language" most slots use. The window shows whatever heading text is stored, so this
        ' entry's heading looks different from the others.
        gstrBodyLanguages(6) = "BORED" & vbCrLf & vbCrLf & "Body Language, like Boredom" & vbCrLf & "   -Resting his head on his palm, peeking out between the fingers, maybe even slipping so his head accidentally hits the table" & vbCrLf & "   -Tapping toes, twirling pencil, doodling, and otherwise fidgeting " & vbCrLf & "   -Yawning, slouching " & vbCrLf & "   -Staring out a window, or at anything remotely more interesting (Which is everything …)" & vbCrLf
        ' Ends with two vbCrLf, like slot 2, so this entry gets one more blank line above the
        ' appended source line than the entries ending in a single vbCrLf.
        gstrBodyLanguages(7) = "CONFIDENT" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Arms clasped behind body " & vbCrLf & "   -Head lifted, chest out, standing tall " & vbCrLf & "   -Walking briskly and making firm, precise movements" & vbCrLf & vbCrLf
        ' The shortest standard entry, with three signs. Slot 8 is what the worked example in
        ' getBodyLanguageNdx returns for "confused".
        gstrBodyLanguages(8) = "CONFUSED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Tilting head with narrowed eyes " & vbCrLf & "   -A furrowed brow " & vbCrLf & "   -Shrugging" & vbCrLf
        ' Slot 9 pairs with the Case "Contempt/Superiority". The slash is part of the name, so a
        ' caller passing only "Contempt" gets -1 and the prompt, not this entry.
        gstrBodyLanguages(9) = "CONTEMPT/SUPERIORITY" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Lifted chin (The better to look down the nose.) " & vbCrLf & "   -Pursed lips, sneering, slight frown" & vbCrLf & "   -Circling a shoulder, stretching her neck, turning away—anything to indicate she doesn’t see the person as a threat or worthy of her attention" & vbCrLf & "   -Grabbing her lapels, or tucking her thumbs in her waistcoat (See this clothing? It is much nicer than yours.) " & vbCrLf & "   -Dismissive hand-waving" & vbCrLf
        ' Matched only by the full three-part name "Cynical/Sarcastic/Bitter". Any one of the
        ' three words alone falls through to -1.
        gstrBodyLanguages(10) = "CYNICAL/SARCASTIC/BITTER" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Twisted lips or a half-smile " & vbCrLf & "   -Sneering, sometimes with shaking the head and other defensive body language " & vbCrLf & "   -Pressed lips with a slight frown " & vbCrLf & "   -Eye rolling" & vbCrLf
        ' The heading is stored in mixed case ("Deceptive"), and the sign lines have the
        ' three-space indent but no leading hyphen. In the window these lines therefore look
        ' different from the hyphen-led lists in the other slots.
        gstrBodyLanguages(11) = "Deceptive" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   One-sided shoulder shrug " & vbCrLf & "   Looking down " & vbCrLf & "   Scratching nose, ear, or neck " & vbCrLf & "   Feet kicking out " & vbCrLf & "   Shuffling feet " & vbCrLf & "   Sudden change in demeanor " & vbCrLf & "   Hesitation in speech " & vbCrLf & "   Shifting eye contact " & vbCrLf & "   Long blinks " & vbCrLf & "   Shrugging " & vbCrLf & "   Inappropriate smiling or laughter " & vbCrLf & "   Shaking head 'no' While saying 'yes' " & vbCrLf & "   Licking lips " & vbCrLf & "   Covering Or touching mouth " & vbCrLf
        ' Slot 12 is shown for "Defensive". The list has four signs, and the parenthesised asides
        ' are plain text inside the literal.
        gstrBodyLanguages(12) = "DEFENSIVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Crossed arms, legs, crossed anything, really (Well, maybe Not fingers … Or eyes …) " & vbCrLf & "   -Arms out, palms forward (Stop!) " & vbCrLf & "   -Hands In pockets " & vbCrLf & "   -Placing anything (sword, shield, book, backpack) In front Of her body" & vbCrLf
        ' Twelve signs, each on its own vbCrLf-terminated line, with the same
        ' three-space-and-hyphen layout as most slots.
        gstrBodyLanguages(13) = "DESIRING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Winking " & vbCrLf & "   -Looking up through eyelashes " & vbCrLf & "   -Glancing over shoulder " & vbCrLf & "   -Making eye contact " & vbCrLf & "   -Touching hair " & vbCrLf & "   -Touching clothing " & vbCrLf & "   -Straight back " & vbCrLf & "   -Thumbs In belt loops Or pockets " & vbCrLf & "   -Dilated pupils " & vbCrLf & "   -Arching " & vbCrLf & "   -Stretching " & vbCrLf & "   -Women crossing And uncrossing legs " & vbCrLf
        ' Slot 14 ("Disbelieving") is separate from slot 51, whose Case name ends in "Disbelief".
        ' Each name reaches only its own entry.
        gstrBodyLanguages(14) = "DISBELIEVING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Eyes open wide " & vbCrLf & "   -Eyes narrowed " & vbCrLf & "   -Twisted mouth " & vbCrLf & "   -Crinkling nose " & vbCrLf & "   -Creased brow " & vbCrLf
        gstrBodyLanguages(15) = "DISGUSTED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Crinkling his nose " & vbCrLf & "   -Curling his lip And/Or showing the tip Of his tongue briefly " & vbCrLf & "   -Flinching back And interposing a shoulder Or turning away " & vbCrLf & "   -Covering his nose, gagging, And squinting his eyes shut—hard—For a moment. (It assaults all the senses.) " & vbCrLf
        ' Each sign ends with a space before vbCrLf. That trailing space is kept in the displayed
        ' text but has no visible effect.
        gstrBodyLanguages(16) = "DISPLEASED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -A plastered-On fake smile (You suck; but I can't tell you that. So here: a fake smile! Enjoy.) " & vbCrLf & "   -Pouting or frowning (I’ll cry if you don’t give me what I want—don’t test me, I will!) " & vbCrLf & "   -Crossed arms and other defensive/frustrated body language (I will not let that terrible idea influence me!) " & vbCrLf
        ' The heading line is "Body Language for Distress " with a trailing space, not the usual
        ' "Body Language". It is display text only.
        gstrBodyLanguages(17) = "DISTRESSED" & vbCrLf & vbCrLf & "Body Language for Distress " & vbCrLf & "   -Wide eyes and shallow, rapid breathing" & vbCrLf & "   -Beating the walls, or huddling into a corner " & vbCrLf & "   -Clasping hands over his head protectively " & vbCrLf & "   -Rocking himself " & vbCrLf & "   -Handwringing " & vbCrLf & "   -Rubbing neck, Adjusting cuffs " & vbCrLf & "   -Men holding hands in front of crotch " & vbCrLf & "   -Running his hands through his hair" & vbCrLf
        ' The heading is stored in mixed case ("Dominating"). Slot 39, "Proud/Dominant", is a
        ' separate entry reached by a different Case name.
        gstrBodyLanguages(18) = "Dominating" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Chin up " & vbCrLf & "   -Chest out " & vbCrLf & "   -Shoulder back " & vbCrLf & "   -Hard handshake " & vbCrLf & "   -Leaning back with hands behind head and feet up " & vbCrLf & "   -Steady eye contact " & vbCrLf & "   -Hands on hips " & vbCrLf & "   -Straddling chair " & vbCrLf
        ' Slot 19 lists the same seven signs, in the same order, as slot 35 ("Passionate"); only
        ' the title line differs. Editing one does not change the other.
        gstrBodyLanguages(19) = "EAGER" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Leaning forward " & vbCrLf & "   -Nodding " & vbCrLf & "   -Wide eyes " & vbCrLf & "   -Steady eye contact with raised eyebrows " & vbCrLf & "   -Hand on heart " & vbCrLf & "   -Double-handed handshake " & vbCrLf & "   -Feet pointed inwards " & vbCrLf
        ' Slot 20 ("Earnest/Passionate") and slot 35 ("Passionate") are distinct Case names, so
        ' "Passionate" alone opens slot 35, not this one.
        gstrBodyLanguages(20) = "EARNEST/PASSIONATE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Leaning forward, nodding, wide eyes with strong eye contact and raised eyebrows" & vbCrLf & "   -Hand on heart, or presented palms-up, or otherwise visible" & vbCrLf & "   -A double-handed handshake (I really want to make sure you understand me!) " & vbCrLf
        gstrBodyLanguages(21) = "EMBARRASSMENT" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Blushing " & vbCrLf & "   -Stammering " & vbCrLf & "   -Covering her face with her hands or bowing her head (I’m so embarrassed, I can’t look!) " & vbCrLf & "   -Blinking back tears " & vbCrLf & "   -Difficulty maintaining eye contact, looking down and away" & vbCrLf
        ' The asides in parentheses are shown as written, after the sign each one follows.
        gstrBodyLanguages(22) = "EXCITED/ANTICIPATION" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Rubbing hands together (I can’t wait to get my hands on it!) " & vbCrLf & "   -Licking lips (It’s so close I can taste it!) " & vbCrLf & "   -A vigorous, pumping handshake (I can’t wait to get started!) " & vbCrLf & "   -Jumping up and down (Look at me being literal here! I am jumping for joy.) " & vbCrLf & "   -A wide and easy grin" & vbCrLf
        ' "Fatigued" (slot 23) and "Tired" (slot 54) are separate Case names with separate
        ' entries. Each is reached only by its own name.
        gstrBodyLanguages(23) = "FATIGUED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Rubbing eyes " & vbCrLf & "   -Staring into space " & vbCrLf & "   -Yawning " & vbCrLf & "   -Stretching " & vbCrLf & "   -Nodding off and jerking awake " & vbCrLf & "   -Gritting teeth " & vbCrLf & "   -Closing eyes " & vbCrLf & "   -Moving slowly " & vbCrLf & "   -Slouching " & vbCrLf & "   -Delayed reactions " & vbCrLf
        gstrBodyLanguages(24) = "FLIRTY" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Eye play, like winking, looking up through the lashes, over the shoulder glances, and eye catching  " & vbCrLf & "   -Preening, like hair flipping or smooth, clothing straightening, spine straightening, etc. " & vbCrLf & "   -Striking a cowboy pose, with his thumbs gripping his belt tight" & vbCrLf
        gstrBodyLanguages(25) = "FRUSTRATED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Shaking his head (You are so wrong!) " & vbCrLf & "   -Massaging temples (My brain—it hurts.) " & vbCrLf & "   -Clasping his wrist in his opposite hand, behind his back (Bad arm! No biscuit.) " & vbCrLf & "   -Running his hands through his hair (All this frustration is making my hair mussy. I can feel it.) " & vbCrLf & "   -Grabbing onto something like armrests, or white-knuckled interdigitation (Restrain yourself!) " & vbCrLf
        ' Eleven single-sign lines, laid out in the standard way so the list reads as one sign per
        ' row.
        gstrBodyLanguages(26) = "GRIEVING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Curling into fetal position " & vbCrLf & "   -Contorting face " & vbCrLf & "   -Slumping " & vbCrLf & "   -Covering face or head with hands, arms, or pillow " & vbCrLf & "   -Staring " & vbCrLf & "   -Shaking " & vbCrLf & "   -Sobbing " & vbCrLf & "   -Trembling " & vbCrLf & "   -Turning away " & vbCrLf & "   -Difficulty swallowing " & vbCrLf & "   -Drooping eyelids " & vbCrLf
        gstrBodyLanguages(27) = "HAPPY" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Smiling and laughing " & vbCrLf & "   -Eyes and nose crinkling" & vbCrLf & "   -Humming, Gigling " & vbCrLf & "   -Swinging her arms, spinning loosely, dancing, jumping" & vbCrLf
        gstrBodyLanguages(28) = "HATEFUL" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Shaking fists, hands twisted into claws " & vbCrLf & "   -Bared teeth " & vbCrLf & "   -Throbbing vein in neck " & vbCrLf & "   -Sweating, red face, tightness in skin of face " & vbCrLf & "   -Flared nostrils " & vbCrLf & "   -Scathing tone " & vbCrLf & "   -Shouting or screaming " & vbCrLf & "   -Turning away or leaving when the other person arrives, changing plans to avoid them " & vbCrLf
        gstrBodyLanguages(29) = "HONEST" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Maintaining eye contact " & vbCrLf & "   -Smiling with whole face " & vbCrLf & "   -Looking up " & vbCrLf & "   -Palms up " & vbCrLf & "   -Open arms " & vbCrLf
        ' The heading stored here is "IMPATIENCE", while getBodyLanguageNdx matches the Case
        ' "Impatient". Callers must pass "Impatient"; the heading text is never compared.
        gstrBodyLanguages(30) = "IMPATIENCE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Quick head nodding (Get on with it!) " & vbCrLf & "   -Toe/finger tapping (Hear this? These are seconds. Wasted. Listening to you.) " & vbCrLf & "   -Increasing voice pitch, Looking away " & vbCrLf & "   -Sighing, checking the clock/sundial/freckles (Time. It is moving so slowly.) " & vbCrLf
        gstrBodyLanguages(31) = "JEALOUS" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Tight lips, or a sour expression " & vbCrLf & "   -Narrow eyes locked on the perpetrator, to the point of a stare down " & vbCrLf & "   -Crossed arms, and additional frustrated, angry, possessive, or bitter body language" & vbCrLf
        ' Slot 32 is opened by the Case "Love". Every sign line uses the standard
        ' three-space-and-hyphen layout.
        gstrBodyLanguages(32) = "LOVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Physical closeness to someone, leaning against each other, sitting together so legs touch " & vbCrLf & "   -Obsessively checking for messages, constant texting " & vbCrLf & "   -Doodling love interest’s name with a heart " & vbCrLf & "   -Improving appearance, dying hair, exercising more " & vbCrLf & "   -Affectionate touches, playful shoving " & vbCrLf & "   -Smiling at nothing, beaming, silly grid " & vbCrLf & "   -Using pet names, terms of endearment " & vbCrLf & "   -Listening to love songs " & vbCrLf
        ' The doubled quotes around yes inside the literal produce one quote character each, so
        ' the window shows "yes" in quotation marks.
        gstrBodyLanguages(33) = "LYING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Scratching their nose, ear, neck, miscellaneous part of face " & vbCrLf & "   -Sudden change in behavior or demeanor, including shifty eye contact, lots of long blinking, shrugging" & vbCrLf & "   -Ill-timed smiles or laughter (This is how I normally smile, right? Right???) " & vbCrLf & "   -Additional anxiety body language " & vbCrLf & "   -Shaking head no while saying ""yes"" (I can’t believe I just lied.) " & vbCrLf & "   -Licking lips, covering mouth, touching mouth, etc. " & vbCrLf
        gstrBodyLanguages(34) = "OVERWHELMED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Both palms to forehead, fingers splayed (This gives me a headache.) " & vbCrLf & "   -Covering eyes with one hand (If I can’t see the world, it can’t see me …) " & vbCrLf & "   -Eyes wide and staring into space, hands gripping the table in front of her (… Woah.) " & vbCrLf
        ' Its seven signs are the same, in the same order, as slot 19 ("Eager"); only the title
        ' differs. Each slot is stored separately, so a change to one list has to be made in both
        ' if they are to stay the same.
        gstrBodyLanguages(35) = "PASSIONATE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Leaning forward " & vbCrLf & "   -Nodding " & vbCrLf & "   -Wide eyes " & vbCrLf & "   -Steady eye contact with raised eyebrows " & vbCrLf & "   -Hand on heart " & vbCrLf & "   -Double-handed handshake " & vbCrLf & "   -Feet pointed inwards " & vbCrLf
        gstrBodyLanguages(36) = "PLAYFUL/FRIENDLY" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Waggling eyebrows " & vbCrLf & "   -winking, smiling, tickling " & vbCrLf & "   -Tiny shoves or nudge" & vbCrLf
        gstrBodyLanguages(37) = "PLEASURE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Head tilted back, lips parted slightly, eyes wide or closed " & vbCrLf & "   -Slow, languorous movements, stretching (such as arching her neck or back) " & vbCrLf & "   -Slight flush, quickened breath and pulse" & vbCrLf
        gstrBodyLanguages(38) = "POSSESSIVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Handshake with arm clasp " & vbCrLf & "   -Putting hands on or around someone’s shoulders, neck, waist, back, or even just the wall near them " & vbCrLf & "   -Standing in someone’s personal space, body positioned toward that person " & vbCrLf & "   -Any one-sided act of intimacy, like running a knuckle down someone’s cheek " & vbCrLf & "   -Staring down any who get too close" & vbCrLf
        ' Slot 39 is reached by "Proud/Dominant". The slash is part of the matched name, so
        ' "Proud" alone returns -1.
        gstrBodyLanguages(39) = "PROUD/DOMINANT" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Chin up, chest out, shoulders back " & vbCrLf & "   -A painfully hard handshake that not only squishes the bones, but also forces his hand on top " & vbCrLf & "   -Leaning back with his hands behind his head, and his feet up " & vbCrLf & "   -Hands on hips, straddling chair " & vbCrLf & "   -Strong, unblinking, focused eye contact" & vbCrLf
        gstrBodyLanguages(40) = "RELIEVED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Shaky laughter " & vbCrLf & "   -Letting out a huge breath " & vbCrLf & "   -Looking up in silent prayer " & vbCrLf & "   -Raising hand for a high five " & vbCrLf
        ' Slot 41 is reached by the full name "Reluctance/Resistance".
        gstrBodyLanguages(41) = "RELUCTANCE/RESISTANCE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Arms crossed, sometimes with fists (Not happening.) " & vbCrLf & "   -Dragging feet (But I don’t wanna!) " & vbCrLf & "   -Pinching nose (You want me to do what now?) " & vbCrLf & "   -Clamping hands over ears (La la la la!) " & vbCrLf
        gstrBodyLanguages(42) = "SAD/UPSET" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Droopy body (and anything held, like a sword), bowed in shoulders, wrapping arms around self " & vbCrLf & "   -Slow movements with hesitation, dragging feet " & vbCrLf & "   -Bottom lip jutting out and/or quivering " & vbCrLf & "   -Crying, sobbing, body shaking, sniffling, wet eyes" & vbCrLf
        gstrBodyLanguages(43) = "SCARED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Hunched shoulders, shrinking back from others (Don’t hurt me!) " & vbCrLf & "   -Wide eyes and lifted eyebrows (The better to see them coming.) " & vbCrLf & "   -Eyebrows raised and pulled together " & vbCrLf & "   -Shaking, trembling, or freezing " & vbCrLf & "   -Rocking from side to side, sometimes holding self (It’ll all be okay, self, it’ll all be okay.) " & vbCrLf & "   -Sweating " & vbCrLf & "   -Mouth slightly open " & vbCrLf
        ' Slot 44, the last entry in the standard layout before the longer, differently structured
        ' slot 45.
        gstrBodyLanguages(44) = "SECRETIVE" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -A tight-lipped smile (My lips are zipped.) " & vbCrLf & "   -Hiding her hands in her pockets (What has it got in its nasty little pocket?) " & vbCrLf & "   -Covering face " & vbCrLf & "   -Looking away, looking down" & vbCrLf
        ' This entry has three groups of signs, each ending with two extra blank lines, so the
        ' window shows the groups apart.
        gstrBodyLanguages(45) = "SEXUAL INTEREST" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "The first class of signals, are displays of submission. They include " & vbCrLf & "   -body lowering or body shrinking, " & vbCrLf & "   -childlike playfulness, " & vbCrLf & "   -dilated pupils, " & vbCrLf & "   -eye widening, " & vbCrLf & "   -neck and wrist exposure, " & vbCrLf & "   -coy glances, " & vbCrLf & "   -smiling, " & vbCrLf & "   -giggling and laughing, " & vbCrLf & "   -touching the neck, " & vbCrLf & "   -head tilting, " & vbCrLf & "   -shoulder shrugs, " & vbCrLf & "   -bowing the forehead, " & vbCrLf & "   -downcast eyes, " & vbCrLf & "   -turning the toes in called pigeon toes or tibial torsion." & vbCrLf & vbCrLf & vbCrLf & "The second class of signals relates to a woman’s health and youth – her sexuality and sexual assets. " & vbCrLf & "Some of those signals include " & vbCrLf & "   -auto contact or self touching, " & vbCrLf & "   -bending over or pushing the rump in a man’s direction, " & vbCrLf & "   -leaving legs uncrossed or re-crossing them in view, " & vbCrLf & "   -leg twine, " & vbCrLf & "   -putting the chest on display, " & vbCrLf & "   -tossing the head, playing or flicking the hair, " & vbCrLf & "   -object caress, " & vbCrLf & "   -suggestive lip licking, " & vbCrLf & "   -pouting, " & vbCrLf & "   -removing clothing or playing with shoes, " & vbCrLf & "   -hiking the skirt, " & vbCrLf & "   -grooming, " & vbCrLf & "   -the parade or catwalk and hip tilting," & vbCrLf & vbCrLf & vbCrLf & "The third way a woman indicates sexual interest are proximity related and the desire to increase proximity. " & vbCrLf & "These cues indicate that approach by men is welcomed and permitted or that courting which " & vbCrLf & "is already in progress may increase in intensity. This includes " & vbCrLf & "   -leaning in, " & vbCrLf & "   -the room encompassing glance, " & vbCrLf & "   -crossing the legs toward, " & vbCrLf & "   -pointing toward with the fingers and toes, " & vbCrLf & "   -torso orientated toward rather than away, " & vbCrLf & "   -fluttering of the eyes, " & vbCrLf & "   -high blink rate and high chew rate (if eating), " & vbCrLf & "   -increased touching, " & vbCrLf & "   -hugging with the hips pressed against hips, " & vbCrLf & "   -shallow breathing and panting, flared nostrils, " & vbCrLf & "   -and mirroring." & vbCrLf & vbCrLf & vbCrLf & "Found at bodylanguageproject.com/articles/how-to-read-body-language-of-women-how-to-read-over-50-sexual-cues-of-female-body-language-for-flirting-part-1/" & vbCrLf
        ' From slot 46 onward the entries return to the single-heading, hyphen-list layout used
        ' before slot 45.
        gstrBodyLanguages(46) = "SHAME" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Slumped shoulders (Don’t look at me.) " & vbCrLf & "   -Trouble meeting your gaze, looking down and away " & vbCrLf & "   -Bowed head, straight mouth " & vbCrLf & "   -Burying her face in her hands or bowing her head (I can’t face the world right now.) " & vbCrLf
        gstrBodyLanguages(47) = "SHOCKED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Hands covering her mouth, or mouth hanging open, sometimes with a gasp (If I had words, I would be saying them.) " & vbCrLf & "   -Freezing and staring with wide eyes and eyebrows raised (Diverting all resources toward staring.) " & vbCrLf & "   -Stepping back " & vbCrLf & "   -Smacking a palm into his forehead (Clearly, my head isn’t working right, or I wouldn’t have seen that) " & vbCrLf
        gstrBodyLanguages(48) = "SHY" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Avoids eye contact, or has only fleeting eye contact (Eye contact means you might speak to me.) " & vbCrLf & "   -Keeps a fair distance from everyone, and will back away if someone steps closer (Space invaders!) " & vbCrLf & "   -Head bent, hugging wall " & vbCrLf & "   -Folded arms, head down, and other defensive body language (If I make myself small, they can’t see me.) " & vbCrLf
        gstrBodyLanguages(49) = "SMUG" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Slight close-lipped smile (occasionally one-sided) and sometimes one raised eyebrow (I know something you don’t know.) " & vbCrLf & "   -Chin slightly tucked, Mona Lisa smile, raised eyebrows (I know better.) " & vbCrLf & "   -Finger steepling (I am so smaaaht.) " & vbCrLf
        ' A short entry with three signs. Index 50 is the worked example in getBodyLanguageText,
        ' where this text is followed by the appended source line.
        gstrBodyLanguages(50) = "SURPRISED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Wide eyes " & vbCrLf & "   -Wrinkled forehead " & vbCrLf & "   -Slack or open jaw " & vbCrLf
        ' The heading stored here spells its last word differently from the Case
        ' "Suspicious/Skeptical/Disbelief" in getBodyLanguageNdx. Only the Case spelling must
        ' match the caller's text; the heading is display only.
        gstrBodyLanguages(51) = "SUSPICIOUS/SKEPTICAL/DISBELEIF" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Narrowed eyes, sometimes with a sidelong glance or raised eyebrow (Perhaps if I look at it out of the corner of my eye, I will catch it unawares.) " & vbCrLf & "   -Rubbing his eyes (I can’t believe what I’m metaphorically or literally seeing!) " & vbCrLf & "   -Shaking his head (I—I don’t believe it.) " & vbCrLf & "   -Frowning, tightening lips " & vbCrLf & "   -Blowing out cheeks (Well , I don’t know …)" & vbCrLf
        gstrBodyLanguages(52) = "THOUGHTFULNESS/THINKING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Steepling fingers (I will think better if I center myself and focus.) " & vbCrLf & "   -Pinching nose, sometimes with closed eyes (Focus, focus—I just need to focus.) " & vbCrLf & "   -Tugging on an ear (This will help me remember!) " & vbCrLf & "   -Stroking a real or imaginary beard (People with beards look smart.)" & vbCrLf & "   -Furrowed brow, narrowed eyes, sometimes tilted head and pressing lips together (I can’t see it—I will try harder!) " & vbCrLf & "   -Narrow eyes, leaning back and looking up " & vbCrLf & "   -Resting his chin on his hand (Thinking makes my head heavy.) " & vbCrLf
        ' "Invading personal space" appears twice in this list, once inside a comma-joined line
        ' and once on its own. Both lines are displayed.
        gstrBodyLanguages(53) = "THREATENING" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Shaking fist, Pointing finger, Stabbing with finger " & vbCrLf & "   -Slamming fist on table, Touching or rattling someone’s belongings or drink " & vbCrLf & "   -Face flushed, Veins throbbing in neck, Jutting chin, Wide stance " & vbCrLf & "   -Clenched fist, Clenched jaw, Eyebrows lowered, Eyes squinted " & vbCrLf & "   -Teeth bared, Tight-lipped smile, Flared nostrils, Puffed chest " & vbCrLf & "   -Invading personal space, Rapid breathing, Unwanted touching or flicking " & vbCrLf & "   -Sweating, Moving one leg back into a fighting stance " & vbCrLf & "   -Invading personal space " & vbCrLf
        ' Slot 54 is reached by "Tired", a different Case from "Fatigued" at slot 23, even though
        ' the two lists share signs such as yawning and nodding off.
        gstrBodyLanguages(54) = "TIRED" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Rubbing his eyes, eyes staring into space, raised eyebrows (Raising my eyebrows helps keep my eyes open.) " & vbCrLf & "   -Yawning and/or stretching (I am tired—see? Tired! Too tired to care!) " & vbCrLf & "   -Almost nodding off and jerking awake (Cannot. Stay. Awa—snnnnurzzzz.) " & vbCrLf & "   -Gritting teeth to stay awake (Cannot—yawn—dang it!) " & vbCrLf
        ' Slot 55 is the highest index filled and the highest value getBodyLanguageNdx returns
        ' ("Triumphant"), which is why the array needs 56 slots.
        gstrBodyLanguages(55) = "TRIUMPHANT" & vbCrLf & vbCrLf & "Body Language" & vbCrLf & "   -Hands clenched and held above head while grimacing (She is invincible!) " & vbCrLf & "   -Head tilted back with a yell (She is fierce!) " & vbCrLf & "   -Roaring, whooping " & vbCrLf & "   -Arm pumping in the air, jumping (Woohoo!) " & vbCrLf
    End Sub

    ''' <summary>
    ''' Opens the help window for one emotion on a separate thread, so the caller is not blocked
    ''' while the window is open. Any window from an earlier pick is hidden and its thread stopped
    ''' first. The result is that gthdBodyLanguages holds at most one live body-language thread.
    ''' </summary>
    Public Sub DisplayBodyLanguage(ByVal strBodyLanguage As String)
        ' Stored before the thread starts because showBodyLanguages reads it from the new thread.
        ' A later call overwrites it, and that call stops the earlier thread first.
        mstrBodyLanguage = strBodyLanguage

        ' Any exception raised while hiding the old window, aborting or waiting for the old
        ' thread, or creating and starting the new one is caught here and reported in a message
        ' box. In that case no new window opens for this call.
        Try
            ' On the first call there is no earlier thread, so the new thread starts straight
            ' away.
            If gthdBodyLanguages Is Nothing = False Then
                ' mfrmBodyLanguage is Nothing when the earlier window was already closed or its
                ' thread failed, so HideMe is only called on a form still held.
                If mfrmBodyLanguage Is Nothing = False Then
                    ' The earlier window is hidden before its thread is aborted. The user sees the
                    ' old help window disappear as soon as a new emotion is picked, rather than
                    ' after the wait loop below.
                    mfrmBodyLanguage.HideMe()
                End If
                ' A thread that has already ended, for example after its window was closed, skips
                ' Abort. The wait loop below then finds IsAlive false and exits without sleeping.
                If gthdBodyLanguages.IsAlive = True Then
                    ' Abort raises a ThreadAbortException inside showBodyLanguages, which
                    ' interrupts the blocking ShowDialog. That thread's Catch then disposes the
                    ' old form and sets mfrmBodyLanguage to Nothing before the thread ends.
                    gthdBodyLanguages.Abort()
                End If

                ' Abort only asks the thread to stop and returns at once. This loop checks every
                ' 500 ms until the old thread has ended. That way its Catch, which sets
                ' mfrmBodyLanguage to Nothing, runs before the new thread stores its own form
                ' there, and cannot wipe out the new reference.
                Do While gthdBodyLanguages.IsAlive
                    ' Sleep blocks the calling thread, so a pick made while an old window is open
                    ' waits in 500 ms steps. For example, if the old thread takes 700 ms to end,
                    ' the loop sleeps twice, about 1000 ms, before the new thread is made.
                    System.Threading.Thread.Sleep(500)
                Loop
            End If
            ' A new Thread object is made on every call because a thread that has ended cannot be
            ' started again.
            gthdBodyLanguages = New System.Threading.Thread(AddressOf showBodyLanguages)
            ' Start runs showBodyLanguages on the new thread. mstrBodyLanguage was set at the top
            ' of this method, before the Try, so the new thread reads this call's name.
            gthdBodyLanguages.Start()

            ' The thread is passed to mobjThread.trackThreads after Start, so what is passed is
            ' the thread that is already running.
            mobjThread.trackThreads(gthdBodyLanguages)
        Catch ex As Exception
            ' The message includes the stack trace as well as the exception message. It is shown
            ' on the calling thread, not the worker.
            MessageBox.Show("Problem displaying BodyLanguage Form: " & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point of the worker thread started by DisplayBodyLanguage. A thread start method here
    ''' takes no arguments, so the emotion name is read from mstrBodyLanguage.
    ''' </summary>
    Private Sub showBodyLanguages()
        ' Holds either -1 (no matching name) or a slot number from 0 to 55, as returned by
        ' getBodyLanguageNdx.
        Dim intIndex As Integer

        ' The Try covers building the form and the whole time ShowDialog is open. An abort sent
        ' from DisplayBodyLanguage while the window is showing lands in the Catch below.
        Try
            ' -1 here is handled by getBodyLanguageText and shows the prompt, so no index check is
            ' needed before building the form.
            intIndex = getBodyLanguageNdx(mstrBodyLanguage)
            ' The window title uses the name as the caller passed it, in the caller's letter case,
            ' not the heading stored in the entry. An unknown name still opens a window, and its
            ' body is the prompt.
            mfrmBodyLanguage = New ShowHelp(False, "BodyLanguage: " & mstrBodyLanguage, getBodyLanguageText(intIndex))
            ' ShowDialog blocks this worker thread until the window closes, so the thread stays
            ' alive as long as the window is open. DisplayBodyLanguage relies on IsAlive to find
            ' an open window.
            mfrmBodyLanguage.ShowDialog()
            ' Disposed on this thread because the form was created and shown here.
            mfrmBodyLanguage.Dispose()
            ' Cleared after a normal close, so a later DisplayBodyLanguage call finds Nothing and
            ' skips HideMe. It then sees the ended thread and starts the new one without waiting.
            mfrmBodyLanguage = Nothing
        Catch ex As Exception
            ' The form is disposed and the field cleared on every way out, so DisplayBodyLanguage
            ' never calls HideMe on a form from an ended thread.
            If Not mfrmBodyLanguage Is Nothing Then mfrmBodyLanguage.Dispose()
            ' Clearing the field here, after an abort or any other failure, is what the wait loop
            ' in DisplayBodyLanguage relies on to finish before the new thread stores its own
            ' form.
            mfrmBodyLanguage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' pintIndex must be -1 or a slot filled by setBodyLanguagesFile, 0 to 55. Any negative value
    ''' gives the prompt text instead of an entry.
    ''' </summary>
    Private Function getBodyLanguageText(ByVal pintIndex As Integer) As String

        ' Zero counts as a real slot, so index 0 returns the AMUSED entry. Only values below zero,
        ' in practice the -1 from getBodyLanguageNdx, take the prompt branch.
        If pintIndex >= 0 Then
            ' The index comes from getBodyLanguageNdx, which returns at most 55, so this read
            ' stays inside the slots setBodyLanguagesFile fills. For example, 27 returns the HAPPY
            ' entry.
            getBodyLanguageText = gstrBodyLanguages(pintIndex)
        Else
            ' The prompt gets the same source line appended as a real entry. An unknown name
            ' therefore shows "DEFINE BodyLanguage FIRST!", two line breaks, then "Found online."
            getBodyLanguageText = "DEFINE BodyLanguage FIRST!"
        End If
        ' The source line is added after both the entry and the prompt. Each entry already ends in
        ' vbCrLf, so index 50 gives the SURPRISED entry, then a blank line, then "Found online."
        ' on its own line.
        Return getBodyLanguageText & vbCrLf & vbCrLf & "Found online."
    End Function

    ''' <summary>
    ''' Maps an emotion name to its slot in gstrBodyLanguages. Each returned number must equal the
    ''' index that setBodyLanguagesFile fills with that emotion's text. An emotion added or moved
    ''' there needs its Case changed here to match, or the window shows the wrong entry.
    ''' </summary>
    Private Function getBodyLanguageNdx(ByVal strBodyLanguage As String) As Integer
        ' This stays the result when no Case matches, so an unknown, empty or Nothing name gives
        ' -1. In VB string comparison Nothing equals "", and no Case is empty.
        getBodyLanguageNdx = -1
        ' Option Compare Text at the top of the file makes this Select Case ignore letter case, so
        ' "confused", "CONFUSED" and "Confused" all return 8. Only the spelling in each Case must
        ' match what the caller passes.
        Select Case strBodyLanguage
            ' The Cases are in the same alphabetical order as the slots in setBodyLanguagesFile,
            ' so each returned number is one more than the Case above it. The whole string is
            ' compared, with no trimming, so " Amused" with a leading space returns -1.
            Case "Amused" : Return 0
            ' The slash is part of the name. Only "Angry/Aggressive" in some letter case matches,
            ' and "Angry" alone falls through to -1.
            Case "Angry/Aggressive" : Return 1
            Case "Annoyed" : Return 2
            Case "Anxious" : Return 3
            Case "Attentive" : Return 4
            Case "Awed" : Return 5
            Case "Bored" : Return 6
            Case "Confident" : Return 7
            Case "Confused" : Return 8
            Case "Contempt/Superiority" : Return 9
            Case "Cynical/Sarcastic/Bitter" : Return 10
            ' "Deceptive" (11) and "Lying" (33) are separate Cases with separate entries, even
            ' though several of their signs match.
            Case "Deceptive" : Return 11
            Case "Defensive" : Return 12
            Case "Desiring" : Return 13
            Case "Disbelieving" : Return 14
            Case "Disgusted" : Return 15
            Case "Displeased" : Return 16
            Case "Distressed" : Return 17
            Case "Dominating" : Return 18
            Case "Eager" : Return 19
            ' "Earnest/Passionate" returns 20, while "Passionate" on its own matches only the
            ' later Case and returns 35.
            Case "Earnest/Passionate" : Return 20
            ' The name is the noun "Embarrassment", not an adjective like most other Cases, so a
            ' caller passing "Embarrassed" gets -1.
            Case "Embarrassment" : Return 21
            Case "Excited/Anticipation" : Return 22
            Case "Fatigued" : Return 23
            Case "Flirty" : Return 24
            Case "Frustrated" : Return 25
            Case "Grieving" : Return 26
            Case "Happy" : Return 27
            Case "Hateful" : Return 28
            Case "Honest" : Return 29
            ' The Case is "Impatient" although the heading stored in slot 30 reads "IMPATIENCE",
            ' so only "Impatient" (in any letter case) reaches that slot.
            Case "Impatient" : Return 30
            Case "Jealous" : Return 31
            Case "Love" : Return 32
            Case "Lying" : Return 33
            Case "Overwhelmed" : Return 34
            ' Returns 35, a slot holding the same signs as slot 19 under a different title.
            Case "Passionate" : Return 35
            Case "Playful/Friendly" : Return 36
            Case "Pleasure" : Return 37
            Case "Possessive" : Return 38
            Case "Proud/Dominant" : Return 39
            Case "Relieved" : Return 40
            Case "Reluctance/Resistance" : Return 41
            Case "Sad/Upset" : Return 42
            Case "Scared" : Return 43
            Case "Secretive" : Return 44
            ' Matches with the space between the two words. "SEXUAL INTEREST" or "sexual interest"
            ' both return 45, but "SexualInterest" returns -1.
            Case "Sexual Interest" : Return 45
            Case "Shame" : Return 46
            Case "Shocked" : Return 47
            Case "Shy" : Return 48
            Case "Smug" : Return 49
            Case "Surprised" : Return 50
            ' The spelling in this Case, not the heading stored in slot 51, is what a caller must
            ' pass to reach that slot.
            Case "Suspicious/Skeptical/Disbelief" : Return 51
            Case "Thoughtfulness/Thinking" : Return 52
            Case "Threatening" : Return 53
            Case "Tired" : Return 54
            ' 55 is the highest value returned. Any name not listed above leaves the -1 set at the
            ' start of the function.
            Case "Triumphant" : Return 55
        End Select
    End Function


    Public Sub DisplayKindsOfHumor()

    End Sub

    Public Sub DisplayWDRules()

    End Sub

End Class
