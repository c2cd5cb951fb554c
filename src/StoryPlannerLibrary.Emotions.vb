' Holds a fixed table of 36 writing-guide entries on character emotions, and shows the one chosen
' by name in a help window on its own background thread. setEmotionsFile fills the shared
' gstrEmotions array by position. getEmotionNdx turns a name into that position, and
' getEmotionText turns the position into display text with a source credit appended.
' DisplayEmotion records the requested name in mstrEmotion, stops any earlier display thread, then
' starts showEmotions, which reads that field, keeps the open form in mfrmEmotion and clears it
' when the window goes away. Option Compare Text makes the Select Case name lookup ignore letter
' case.
Option Compare Text

Partial Public Class StoryPlannerLibrary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills positions 0 through 35 of gstrEmotions, one emotion per position, in the same order as
    ''' the Case values in getEmotionNdx. The position is the only link between an entry and its
    ''' name, because the heading inside the text is never compared. Adding, removing or reordering
    ''' an entry therefore means changing the matching Case in getEmotionNdx as well. The array must
    ''' also have room for index 35, or the last assignment fails. getEmotionText only returns real
    ''' text after this has run.
    ''' </summary>
    Private Sub setEmotionsFile()
        ' Each entry has the same layout: an upper-case heading, a blank line, a short piece of
        ' writing advice, a blank line, an example passage, a blank line and a "From:" line naming
        ' the work. The blank lines come from the doubled vbCrLf pairs, and doubled quote marks
        ' inside the literals produce a single quote character in the text.
        gstrEmotions(0) = "ANGER" & vbCrLf & vbCrLf & "Anger has many different faces; rage is just one of them.  " &
         "What kind of anger does your character have?  Is he just piqued or is he enraged?" & vbCrLf & vbCrLf &
         "My mother slammed down the phone.  ""He can’t even die when he wants to!"" she cried.  ""Even death comes " &
         "second to Mama!  What are they afraid of, the shock will kill her?  Nothing can kill her.  She’s " &
         "indestructible!  A stake through the heart couldn’t kill her!"" " & vbCrLf & vbCrLf &
         "From: ""The Writer in the Family"" by E.L. Doctorow."
        gstrEmotions(1) = "ANXIETY" & vbCrLf & vbCrLf & "Anxiety can be caused by many things.  " &
         "What makes your character anxious?  What would be your response?  What would you feel? " & vbCrLf & vbCrLf &
         "At two, Zack’s expected arrival time, he wasn’t home.  I decided to read.  At two-thirty, he wasn’t home. " &
         " At three, he wasn’t home.  At three-fifteen, the phone rang once, then stopped.  At three thirty, I " &
         "heard Bibi’s car slowly approaching, coating in – she was driving with admirable care, and they were " &
         "almost home.  But they weren’t.  The car paused, then moved on.  When I went out, it was gone.  Empty " &
         "street, in quiet darkness. " & vbCrLf & vbCrLf &
         "From: ""Where Are You Going, Where Have You Been?"" by Joyce Carol Oates."
        gstrEmotions(2) = "APATHY" & vbCrLf & vbCrLf & "Apathy is a lack of emotion or interest or feeling.  It is " &
         "indifference.  Be careful not to make your character appear hard or cruel.  He should not be boring; " &
         "don’t bore your reader.  Why is your reader apathetic?  In this example, the secrets get increasingly " &
         "more bizarre but the narrator’s tone never changes; it remains apathetic. " & vbCrLf & vbCrLf &
         "Kevin Howard sits in that cubicle over there.  He is a serial killer, the one they call the Carpet " &
         "Cutter, responsible for the mutilations across town.  We’re not supposed to know that, so don’t let on. " &
         vbCrLf & vbCrLf & "From: ""Orientation"" by Daniel Orozco."
        gstrEmotions(3) = "CONFUSION" & vbCrLf & vbCrLf & "Confusion must be portrayed without confusing your reader." &
         "  Some bit of information causes your character come to a wrong understanding.  But your reader should see " &
         "it as that and not come to the same wrong conclusion.  What is the information or stimulus that causes the " &
         "confusion?  In the following example, there are two characters confused. A mother reflects on one aspect " &
         "of her relationship with her daughter. " & vbCrLf & vbCrLf &
         "There was a boy she loved painfully through two school semesters.  Months later she told me how she had " &
         "taken pennies from my purse to by him candy.  ""Licorice was his favorite and I brought him some every " &
         "day, but he still liked Jennifer better’n me.  Why Mommy?""  The kind of question for which there is no " &
         "answer. " & vbCrLf & vbCrLf & "From: ""I Stand Here Ironing"" by Tillie Olsen."
        gstrEmotions(4) = "CONTENTMENT" & vbCrLf & vbCrLf & "Contentment is complete satisfaction.  This is s " &
         "difficult emotion to use convincingly. " & vbCrLf & vbCrLf &
         "We made potato stuffing, we made mince pies, we made bowls of trifle, we decorated the windowsills with " &
         "holly and with tinsel, and it was as if untoward happiness was about to befall us. " & vbCrLf & vbCrLf &
         "From: ""The Doll"" by Edna O’Brien."
        ' The explicit " & _" continuation here joins the pieces into one string exactly as the
        ' implicit continuations after a trailing & do elsewhere.
        gstrEmotions(5) = "CURIOSITY" & vbCrLf & vbCrLf & "Curiosity is a desire for revelation.  It can be negative or" & _
         " positive.  It is an ""arousal of interest by something novel and extraordinary.""  In this example, it is " &
         "used ""as a way to expose larger themes."" " & vbCrLf & vbCrLf &
         "All my life I had heard about the white crystals that fell out of American skies in the winter.  From my " &
         "desk I watched the fine powder dust the sidewalk and parked cars below.  Each flake was different, Sister " &
         "Zoe said, like a person, irreplaceable and beautiful. " & vbCrLf & vbCrLf &
         "From: ""Snow"" by Julia Alvarez."
        gstrEmotions(6) = "DESIRE" & vbCrLf & vbCrLf & "Desire is an intense emotion.  It doesn’t need to be sexual" &
         " although this gives an idea of the intensity.  This example shows a boy’s desire for a gun. " & vbCrLf &
         vbCrLf &
         "He pouted his plate full of molasses and sopped it up slowly with a chunk of cornbread.  When his father " &
         "and brother had left the kitchen, he still sat and looked again at the guns in the catalogue, longing to " &
         "muster courage enough to present his case to his mother.  Lawd, ef Ah only had tha pretty one!  He could " &
         "almost feel the slickness of the weapon with his fingers.  If he had a gun like that he would polish it " &
         "and keep it shining so it would never rust.  N Ah’d keep it loaded, by Gawd! " & vbCrLf & vbCrLf &
         "From: ""Almos’ a Man"" by Richard Wright."
        gstrEmotions(7) = "DESPAIR" & vbCrLf & vbCrLf & "Despair is an utter loss of hope, a sense of futility or " &
         "defeat.  It is a dark emotion and often difficult to describe.  This example uses concrete details to " &
         "show the despair of a man after his wife leaves him. " & vbCrLf & vbCrLf &
         "He was tall and very thin and always aware of how ungainly he must look, Even when nobody was there to " &
         "see—even when the whole of his life had come down to sitting alone and fooling with a cardboard toy, three " &
         "thousand miles from home.  It was March of 1953, and he was twenty-seven years old. " & vbCrLf & vbCrLf &
         "From: ""Liars in Love"" by Richard Yates."
        gstrEmotions(8) = "EXCITEMENT" & vbCrLf & vbCrLf & "Excitement is a feeling of something about to happen." &
         "  This example tries to describe it a fresh way. " & vbCrLf & vbCrLf &
         "My heart did that little flipping thing:  I had an invitation to Eddie’s mother’s home.  ""I do have some " &
         "time today,"" I said, trying to sound like I had to fit her in.  ""I’ll be over after lunch.""  Not that I " &
         "expected to be able to eat—I just needed time to prepare myself. " & vbCrLf & vbCrLf &
         "From: ""Selling the Lite of Heaven"" by Suzanne Strempek Shea."
        gstrEmotions(9) = "FEAR" & vbCrLf & vbCrLf & "Fear is something we all know.  To write its many faces, look" &
         " inside yourself.  Fear has physical manifestations.  This is such an example. " & vbCrLf & vbCrLf &
         "My knees could have been stirred with a spoon. " & vbCrLf & vbCrLf &
         "From: ""With Malice Toward Some"" by Margaret Halsy."
        gstrEmotions(10) = "FONDNESS" & vbCrLf & vbCrLf & "Fondness is like love.  It involves intimacy but not " &
         "passion or desire.  Hood says is more like old jeans—there is a comfort to this emotion.  In this example, " &
         "fondness and love are compared. " & vbCrLf & vbCrLf &
         " ""I do like you.""  Paddy had been about to tell her he loved her…. But he wasn’t sure he did love Rachel." &
         "  Maybe it was age creeping up on him;  maybe that thing he used to call love he wanted to name something " &
         "new, such as affection or friendliness.  Well, that was ridiculous, he told himself, he was more than " &
         "affectionate or friendly in his attitude toward Rachel, but was it love? " & vbCrLf & vbCrLf &
         "From: ""Talking in Bed"" by Antonya Nelson."
        ' A single vbCrLf followed by leading spaces starts an indented paragraph inside the
        ' example passage, unlike the doubled breaks that separate the sections of an entry.
        gstrEmotions(11) = "FORGIVENESS" & vbCrLf & vbCrLf & "Forgiveness must be shown in its context.  What is " &
         "its motivation within the character?  This example is of a teacher and a student. " & vbCrLf & vbCrLf &
         "She was angry with him, Kenny realized—him in particular, for no reason he knew about.  And this baby " &
         "punishment, sit-out-in-the-hall, this was meant for him alone; and Mrs. Connolly was momentarily visible, " &
         "human and mysterious, before the eyes of the class got through to him and he realized they were watching. " &
         vbCrLf & "      ""Sure,"" Kenny said, and gathered his things, and went out  into the hallway; and both of " &
         "them knew, as they passed each other, that this wasn’t what they were talking about, this wasn’t what " &
         "either of them meant.  Events, they couldn’t be unmade.  Put the toothpaste back in the tube.  Mrs. " &
         "Connolly looked at him finally as the door closed:  I’m sorry. " & vbCrLf & vbCrLf &
         "From: ""Into the Great Wide Open"" by Kevin Canty."
        gstrEmotions(12) = "GRATITUDE" & vbCrLf & vbCrLf & "Gratitude is a tricky emotion.  You must make it " &
         "authentic.  This example shows that gratitude can be a complex emotion. " & vbCrLf & vbCrLf &
         """No,"" he said.  ""I mean, thank you.  Thank you for showing these to me, it’s like you trust me.  I’m " &
         "just trying to think of what to say."" " & vbCrLf &
         "     And it felt like one of those moments—grace, the Holy Spirit—when something told him the right thing " &
         "to say, and he said it, and it worked. " & vbCrLf & vbCrLf &
         "From: ""Into the Great Wide Open"" by Kevin Canty."
        gstrEmotions(13) = "GRIEF" & vbCrLf & vbCrLf & "Grief is the feeling we get when we lose someone or " &
         "something we love.  It covers a spectrum of emotion.  In this example, notice the use of concrete details " &
         "and point of view. " & vbCrLf & vbCrLf &
         "Later, people told Claudia that she, too, had run down to the pond, right behind Elizabeeth.  They said " &
         "that she stood screaming at the edge of the water as Elizabeth pulled Simon out and tried to breathe life " &
         "into him.  But she was sure that they were wrong.  She had stayed in the garden and picked the lettuce " &
         "and then the summer squash.  An ambulance came and still she kept picking.  But don’t you remember running " &
         "up the hill, holding Simon’s hand on the stretcher and Elizabeth yelling for the children to go inside the " &
         "house? they asked her later.  She had looked up, she remembered, when they put him in the ambulance, then " &
         "she had resumed picking the summer squash.  They, too, were a rich yellow.  And it was then she had thought" &
         " of the draperies in the living room.  She didn’t leave the garden until Elizabeth came and led her away." &
         "  ""No,"" they told her later.  ""You ran down to the pond and rode in the ambulance all the way to the " &
         "hospital.""  But she shook her head. " & vbCrLf & vbCrLf &
         "From: ""Somewhere off the Coast of Maine"" by Ann Hood."
        gstrEmotions(14) = "GUILT" & vbCrLf & vbCrLf & "Guilt is taking the responsibility for wrongdoing.  It is a " &
         "common motivational emotion.  In this example, the character’s wife has just discovered he is having an " &
         "affair.  His reaction is the opposite of the guilt he feels. " & vbCrLf & vbCrLf &
         "He couldn’t manage to put on the right expression for his situation with respect to his wife now that his" &
         " guilt was exposed.  Instead of acting offended, making denials or excuses, asking forgiveness, or even " &
         "remaining indifferent—anything would have been better than what he did do!—his face quite involuntarily (a" &
         " reflex of the brain, he thought; he was fond of physiology) suddenly took on its usual goodhearted and " &
         "therefore silly smile. " & vbCrLf & vbCrLf &
         "From: ""Anna Karenina"" by Leo Tolstoy."
        gstrEmotions(15) = "HAPPINESS" & vbCrLf & vbCrLf & "Happiness is more momentary, more fleeting, and less " &
         "complete than ""content.""  Keep this in mind when writing about happiness.  In this example, the bitter, " &
         "miserable Scrooge displays happiness in his excited cries." & vbCrLf & vbCrLf &
         "To hear Scrooge expending all the earnestness of his nature on such subjects, in a most extraordinary " &
         "voice between laughter and crying; and to see his heightened and excited face, would have been a surprise " &
         "to his business friends in the City, indeed. " & vbCrLf &
         "     ""There’s the Parrot!"" cried Scrooge.  ""Green body and yellow tail with a thing like a lettuce " &
         "growing out of the top of his head; there he is!...Haloa!  Hoop!  Halloo!"" " & vbCrLf & vbCrLf &
         "From: ""A Christmas Carol"" by Charles Dickens."
        gstrEmotions(16) = "HATE" & vbCrLf & vbCrLf & "Hate is a complex emotion.  It is intense and consuming. " &
         " Passion is part of the emotion.  A character feels hate with every part of his being.  Use strong words " &
         "to convey a strong emotion. In this example, an elderly man impersonates a painter to get a woman to " &
         "undress in front of him.  She then asks him to undress so she can paint him. " & vbCrLf & vbCrLf &
         "Mr. Elihu disrobed, ashamed of how he must look to her.  With quick strokes she sketched his form.  He was" &
         " not a bad-looking man but felt bad.  When she had the sketch she dipped his brush into a blob of black " &
         "pigment she had squeezed out of a tube and smeared his features, leaving a black mess. " & vbCrLf &
         "     He watched her hating him but said nothing. " & vbCrLf &
         "     Ms. Perry tossed the brush into a wastebasket and returned to the bathroom for her clothing. " & vbCrLf &
         vbCrLf & "From: ""The Model"" by Bernard Malamud."
        gstrEmotions(17) = "HOPE" & vbCrLf & vbCrLf & "Hope keeps us going when others might feel despair.  It " &
         "motivates us and sustains us.  Look past the obvious when writing this emotion.  In this example, a " &
         "metaphor is used to show hope. " & vbCrLf & vbCrLf &
         "A pigeon swept across her window, and she marveled at its liquid movements in the airwaves.  She placed " &
         "her dreams on the back of the bird and fantasized that it would glide forever in transparent silver " &
         "circles until it ascended to the center of the universe and was swallowed up. " & vbCrLf & vbCrLf &
         "From: ""Kiswana Browne"" by Gloria Naylor."
        gstrEmotions(18) = "HOSTILITY" & vbCrLf & vbCrLf & "Hostility can be shown through dialogue, or through a " &
         "narrator whose every word oozes with hostility, or by showing it to the reader through thoughts or " &
         "actions.  Hostility is antagonism; there must be an enemy.  In this example, the character is openly " &
         "hostile. " & vbCrLf & vbCrLf &
         "…and when Joy had to be impressed for these services, her remarks were usually so ugly and her face so " &
         "glum that Mrs. Hopewell would say, ""If you can’t come pleasantly, I don’t want you at all,"" to which the " &
         "girl, standing square and rigid-shouldered with her neck thrust slightly forward, would reply, ""If you " &
         "want me, here I am—LIKE I AM."" " & vbCrLf & vbCrLf &
         "From: ""Good Country People"" by Flannery O’Connor."
        gstrEmotions(19) = "IRRITATION" & vbCrLf & vbCrLf & "Irritation doesn’t make you angry; it is an annoyance." &
         "  Through dialogue, or reminiscence or action you want to show the character’s irritation so vividly that " &
         "the reader feels it too.  In this example, the POV character tells describes his stepfather’s irritation " &
         "with him and also the POV’s irritation with the stepfather. " & vbCrLf & vbCrLf &
         "My stepfather developed this new habit of referring to me as him and never talking directly tome or even " &
         "looking at me except when he thought I didn’t notice or when he was drunk. He’d like say to my mother , " &
         "Ask him where he’s going tonight.  Tell him to take out the goddam trash.  Ask him how come he goes " &
         "around with torn clothes and wearing earrings in his ears like a goddam girl and in his nose for " &
         "chrissake,he;d say with me watching TV right there in front of him. " & vbCrLf & vbCrLf &
         "From: ""Rule of the Bone"" by Russell Banks."
        gstrEmotions(20) = "JEALOUSY" & vbCrLf & vbCrLf & "Jealousy is wanting something that someone else has.  " &
         "It feels like a lot of other emotions: anger, frustration, irritation, even despair.  In this example, you " &
         "see a clear specific approach. " & vbCrLf & vbCrLf &
         "Girls in my neighborhood were jealous of me the way their mothers and fathers were jealous of my mother " &
         "with her blond hair, her face and figure and clothes and bronze Cougar. " & vbCrLf & vbCrLf &
         "From: ""Easy Lay"" by Joyce Carol Oates."
        gstrEmotions(21) = "LONELINESS" & vbCrLf & vbCrLf & "Loneliness is an emotion that can be felt when alone " &
         "or in a crowd.  It has to do with an inner feeling of destitution.  What is it the heart of your " &
         "character’s loneliness?  In this example, the character is alone and realized her loneliness. " & vbCrLf &
         vbCrLf &
         "At the movie—Death by Number—she bought strands of red licorice to tug and chew.  She took a sear off to one" &
         " side in the theatre.  She felt strangely self-conscious sitting alone, and hoped for the place to darken " &
         "fast.  When it did, and the coming attractions came on, she reached inside her purse for her glasses.  They" &
         " were in a Baggie.  Her Kleenex was also in a Baggie.  So were her pen and her aspirin and her mints.  " &
         "Everything was in Baggies.  This was what she’d become:  a woman alone at the movies with everything in a " &
         "Baggie. " & vbCrLf & vbCrLf & "From: ""You’re Ugly, Too"" by Lorrie Moore."
        gstrEmotions(22) = "LONGING" & vbCrLf & vbCrLf & "Longing is a persistent yearning or desire that cannot be " &
         "fulfilled.  It mixes sadness and mourning.  Desire is for a person or a thing.  Longing is usually for a " &
         "time.  In this example, longing need not be for good things. " & vbCrLf & vbCrLf &
         "One gray November day, Elliot went to Boston for the afternoon.  The wet streets seemed cold and lonely." _
         & "  He sensed a broken promise in the city’s elegance and verve.  Old hopes tormented him like phantom " &
         "limbs, but he did not drink.  He had joined Alcoholics Anonymous fifteen months before. " & vbCrLf &
         vbCrLf & "From: ""Helping"" by Robert Stone."
        ' The stored heading is "LOVE(PARENT-CHILD) " with a trailing space, while getEmotionNdx
        ' matches "Love (Parent/child)". The two need not agree, because only index 23 ties them
        ' together.
        gstrEmotions(23) = "LOVE(PARENT-CHILD) " & vbCrLf & vbCrLf & "Love (parent-child) is complex.  It is a mixture" &
         " of many emotions including tenderness, confusion, and despair.  It can be contradictory.  In this " &
         "example, the contradictory emotions are explored. " & vbCrLf & vbCrLf &
         "I remember standing there on the grass watching Zach and Nora and their friends strolling away.  At that " &
         "moment, as I might have expected but hadn’t, a wave of feeling broke over me;  it was an unfamiliar " &
         "combination—real, deep sadness and heart-stopping relief.  I would miss them so much I’d never get over it—I " &
         "couldn’t live without them!  At the same time, for my purposes they weren’t leaving fast enough.  I " &
         "couldn’t wait another minute to start not caring so much. " & vbCrLf & vbCrLf &
         "From: ""Poltergeists"" by Jane Shapiro."
        ' Index 24 is reached by the key "Love (romantic)", with a space before the parenthesis,
        ' not by this heading text.
        gstrEmotions(24) = "LOVE(ROMANTIC)" & vbCrLf & vbCrLf & "Love (romantic) is a total immersion emotion.  When " &
         """in love"" a person’s emotions are extreme.  You know sorrow and joy.  Try not to sound sentimental and " &
         "maudlin.  In this example, the author shows us how powerful love can make us feel. " & vbCrLf & vbCrLf &
         "Together, in their amniotic embrace, they float out the window and circle the house, gazing down at all " &
         "those who have not found true love, below. " & vbCrLf & vbCrLf & "From: ""The Edding"" by Joy Williams."
        gstrEmotions(25) = "PASSION" & vbCrLf & vbCrLf & "Passion envelops us and consumes us.  It is all-encompassing" &
         ", reckless, and wonderful.  Obsession implies being compulsively fixed on something with passion does not. " &
         " Obsession produces anxiety.  In this example, you see passion of love. " & vbCrLf & vbCrLf &
         "That night when he came to claim her, he stood on the short lawn before her house, his knees bent, his " &
         "fists driven into his thighs, and bellowed her name with such passion that even the friends who surrounded " &
         "him, who had come to support him, to drag her from the house, to murder her family if they had to, let the" &
         " chains they carried go limp in their hands. " & vbCrLf & vbCrLf & "From: ""That Night"" by Alice McDermott."
        gstrEmotions(26) = "RESIGNATION" & vbCrLf & vbCrLf & "Resignation is learning to live with…something.  It is " &
         "an acceptance of that thing, or those things, a giving over or submitting to them.  In this example, " &
         "outside events mirror internal resignation. " & vbCrLf & vbCrLf &
         "He stands in the doorway looking as Sarah, hoping for something, a blink, a sigh.  She’s too young for " &
         "this.  He sits on the foot of the bed and pulls the covers to the side.  Her leg is thin and cool as he " &
         "lifts it, up and down and up and down.  He massages her ankles and feet, rubs lotion into her skin.  And " &
         "outside the voices continue to rise and fall, screams and laughs from the children he has not met.  Freeze.  " &
         "You’re it. " & vbCrLf & vbCrLf & "From: ""Carolina Moon"" by Jill McCorkle."
        gstrEmotions(27) = "RESTLESSNESS" & vbCrLf & vbCrLf & "Restlessness has a motion to it.  It’s a person " &
         "constantly tapping his feet or drumming his fingers.  It is a reflection of discontent.  In this example, " &
         "restlessness is shown in physical manifestations. " & vbCrLf & vbCrLf &
         "For a long time, he has been thinking about water, about traveling somewhere so that he can walk on the " &
         "beach, see the ocean.  Every year he spends in New York he gets more and more restless.  He often wakes up " &
         "at night in his apartment, hears the air-conditioners roaring and the woman in the apartment above " &
         "shuffling away her insomnia in satin slippers. " & vbCrLf & vbCrLf & "From: ""Greenwich Time"" by Ann Beattie."
        gstrEmotions(28) = "REVENGE" & vbCrLf & vbCrLf & "Revenge is an emotion that can be felt or it can be acted" &
         " upon.  Your character changes if he chooses to act on the vengeance he feels.  In this example, the " &
         "protagonist acts on her desire for revenge and the reader roots her on. " & vbCrLf & vbCrLf &
         "She was by the bedside now, very deliberate and calm.  She acted swiftly.  Bending over she found one of " &
         "the braids of Marjorie’s hair, followed if up with her hand to the point nearest the head, and then holding" &
         " it a little slack so that the sleeper would feel no pull, she reached down with the shears and severed it." &
         "  With the pigtail in her hand she held her breath.  Marjorie had muttered something in her sleep.  Bernice " &
         "deftly amputated the other braid, paused for a moment, and then flitted swiftly and silently back to her " &
         "own room. " & vbCrLf & vbCrLf & "From: ""Bernice Bobs Her Hair"" by F. Scott Fitzgerald."
        gstrEmotions(29) = "SADNESS" & vbCrLf & vbCrLf & "Sadness is unhappiness and dissatisfaction.  It is " &
         "sometimes unexplainable.  In this example, sadness is shown through fresh language and great detail. " &
         vbCrLf & vbCrLf &
         "…it was so intense, so overwhelming, so deep:  she grabbed the thick pouch that was her stomach, she pulled" &
         " at her hair, she pounded her bosom, large tears rolled out of her eyes and down her cheeks, and they came" &
         " in such profusion that if they had become a new source of water, as in a myth or a fairy tale, my small " &
         "self would not have been surprised. " & vbCrLf & vbCrLf & "From: ""Xuela"" by Jamaica Kincaid."
        gstrEmotions(30) = "SHAME" & vbCrLf & vbCrLf & "Shame is caused by other emotions like guilt, unworthiness, " &
         "or disgrace.  It holds within it disappointment in ourselves, our surroundings, or the lives we are " &
         "living.  In this example, shame is shown in remembered details. " & vbCrLf & vbCrLf &
         "When I remember those years at home, this is one of the things I focus on: how nothing ever matched—not " &
         "sheets, not barrettes, not cups and saucers, not socks.  And sometimes I think the sad and petty effort to" &
         " have matching things has been one of the chief concerns of my adult life. " & vbCrLf & vbCrLf &
         "From: ""The Secret of Cartwheels"" by Patricia Henley"
        gstrEmotions(31) = "SURPRISE" & vbCrLf & vbCrLf & "Surprise is the reaction to what is unexpected or " &
         "unusual.  Use it sparingly and with accuracy.  In this example, death is a surprise. " & vbCrLf & vbCrLf &
         "So, my dear Lord, this is my death and I wasn’t even thinking about it.  My children have come to see me " &
         "die.  But I can’t, it’s not time.  Oh, I always hated surprises. " & vbCrLf & vbCrLf &
         "From: ""The Jilting of Granny Weatherall"" by Katherine Anne Porter."
        gstrEmotions(32) = "SUSPICION" & vbCrLf & vbCrLf & "Suspicion is distrust, often without proof or evidence." &
         "  Your character, however, should have a reason to be suspicious.  In this example, we see the suspicious " &
         "feelings of a child. " & vbCrLf & vbCrLf &
         "Inside the house lived a malevolent phantom.  People said he existed, but Jem and I had never seen him.  " &
         "People said he went out at night when the moon was down, and peeped in windows.  When people’s azaleas " &
         "froze in ta cold snap, it was because he had breathed on them.  Any stealthy crimes committed in Maycomb " &
         "were his work.  Once the town was terrorized by a series of morbid nocturnal events: people’s chickens " &
         "and household pets were found mutilated; although the culprit was Crazy Addie, who eventually drowned " &
         "himself in Barker’s Eddy, people still looked at the Radley Place, unwilling to discard their initial " &
         "suspicions.  A Negro would not pass the Radley Place at night, he would cut across to the sidewalk opposite " &
         "and whistle as he walked.  The Maycomb school grounds adjoined the back of the Radley lot; from the Radley " &
         "chickenyard tall pecan trees shook their fruit into the schoolyard, but the nuts lay untouched by the " &
         "children: Radley pecans would kill you. " & vbCrLf & vbCrLf & "From: ""To Kill a Mockingbird"" by Harper Lee."
        gstrEmotions(33) = "SYMPATHY" & vbCrLf & vbCrLf & "Sympathy can be evoked from a wide range of situations.  " &
         "But don’t force it in your characters; it can become melodramatic.  In this example, a misbehaving " &
         "student shows a sympathy for her teacher.  In doing so, she denies sympathy, a good way to avoid " &
         "sentimentality. " & vbCrLf & vbCrLf &
         "My sojourn in the corner was a short one.  Saved by the bell, Miss Caroline watched the class file out for " &
         "lunch.  As I was the last to leave, I saw her sink down into her chair and bury her head in her arms." &
         "  Had her conduct been more friendly toward me, I would have felt sorry for her.  She was a pretty " &
         "little thing. " & vbCrLf & vbCrLf & "From: ""To Kill a Mockingbird"" by Harper Lee."
        gstrEmotions(34) = "TENDERNESS" & vbCrLf & vbCrLf & "Tenderness may be the gentlest of emotions.  To write, " &
         "be careful to avoid sentimentality.  But, at the same time, be sure to convey its gentleness.  In this " &
         "example, is a tender portrait of a doomed relationship. " & vbCrLf & vbCrLf &
         "Norma Jean works at the Rexall drugstore, and she has acquired an amazing amount of information about " &
         "cosmetics.  When she explains to Leroy the three stages of complexion care, involving  creams, toners, " &
         "and moisturizers, he thinks happily of other petroleum products—axle grease, diesel fuel.  This is a " &
         "connection between him an Norma Jean. " & vbCrLf & vbCrLf & "From: ""Shiloh"" by Bobbie Ann Mason."
        ' This is the last entry and index 35 is the highest value getEmotionNdx can return, so
        ' gstrEmotions needs at least 36 slots.
        gstrEmotions(35) = "WORRY" & vbCrLf & vbCrLf & "Worry is to feel uneasy or concerned or threatened by " &
         "something.  In this example, boys are worried that a nurse will lift their ""mickey"" up with an ice-pop " &
         "stick.  A good way to show worry is through distraction. " & vbCrLf & vbCrLf &
         "She was still there. Bent down looking at it.  Staring.  Maybe rubbing her chin.  Making her mind up.  " &
         "There was a cobweb in the corner over the doctor, a big dry one.  There was a thread of it swinging.  " &
         "There was a breeze up there.  She was making her mind up.  If it was bad enough to lift to see the other " &
         "side.  If I didn’t look she wouldn’t do it.  I was looking for the spider.  If she did it I’d be " &
         "finished forever.  The most amazing things about spiders was the way they made their webs.  I’d never be " &
         "normal attain…" & vbCrLf & vbCrLf & "From: ""Paddy Clarke Ha Ha Ha"" by Roddy Doyle."
    End Sub

    ''' <summary>
    ''' Public entry point that shows the entry for strEmotion, replacing any emotion window still
    ''' open. It returns as soon as the new thread has started, and the window stays up on that
    ''' thread until it is closed. Example: calling it with "Fear" while a "Hope" window is open
    ''' hides that form, aborts its thread so that thread's Catch disposes it, and then opens a
    ''' window titled "Emotion: Fear".
    ''' </summary>
    Public Sub DisplayEmotion(ByVal strEmotion As String)
        ' showEmotions is started through a parameterless delegate and reads the name from this
        ' field. The field must be set before the new thread starts, and every later call
        ' overwrites it.
        mstrEmotion = strEmotion

        ' The Try covers the whole tear-down and start sequence, so a failure part way leaves
        ' gthdEmotions referring to whichever thread was last assigned to it.
        Try
            ' Tear-down is only needed when a display thread was started earlier; while
            ' gthdEmotions is Nothing this block is skipped.
            If Not gthdEmotions Is Nothing Then
                If Not mfrmEmotion Is Nothing Then
                    ' showEmotions stores its form in mfrmEmotion while the form exists and sets
                    ' the field back to Nothing afterwards, so this call only reaches a form that
                    ' has not yet been cleaned up.
                    mfrmEmotion.HideMe()
                End If

                ' A thread whose window was already closed has left showEmotions and is no longer
                ' alive, so it is not aborted.
                If (gthdEmotions.IsAlive) Then
                    ' Thread.Abort raises a ThreadAbortException inside showEmotions, which is
                    ' normally blocked in ShowDialog. Its Catch block then disposes the form and
                    ' sets mfrmEmotion to Nothing.
                    gthdEmotions.Abort()
                End If

                ' Waits until the old thread has really ended. Without this wait, the old thread's
                ' Catch could still be running and set mfrmEmotion to Nothing after the new thread
                ' has stored its form there. That would lose the reference the next call uses to
                ' hide the window. The loop blocks the calling thread and only ends once IsAlive
                ' turns False.
                Do While gthdEmotions.IsAlive
                    ' IsAlive is tested before each sleep, so a thread that is already dead costs
                    ' nothing. Otherwise each pass adds up to half a second.
                    System.Threading.Thread.Sleep(500)
                Loop

            End If
            ' A new Thread object is needed on each call, since a thread cannot be started twice.
            ' The reference is kept in gthdEmotions so the next call can stop this one.
            gthdEmotions = New System.Threading.Thread(AddressOf showEmotions)
            ' Start returns at once, and showEmotions then runs alongside the caller.
            gthdEmotions.Start()
            ' The running thread is also registered with mobjThread through trackThreads, after it
            ' has started.
            mobjThread.trackThreads(gthdEmotions)
        Catch ex As Exception
            ' Any exception from hiding, aborting, waiting or starting lands here and is reported
            ' in a message box with its stack trace. If the failure came before Start, no new
            ' window appears.
            MessageBox.Show("Problem displaying Emotion Form: " & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Body of the display thread. It looks up the index, builds a ShowHelp form titled "Emotion: "
    ''' plus the requested name with the text from getEmotionText, and shows it modally. The thread
    ''' therefore stays inside ShowDialog until the window closes. After a normal close it disposes
    ''' the form and clears mfrmEmotion, so DisplayEmotion finds nothing left to hide.
    ''' </summary>
    Private Sub showEmotions()

        Dim intIndex As Integer

        ' DisplayEmotion has already returned by the time this runs, so its Try never sees
        ' failures from this thread; this Try is the only handler here.
        Try
            ' mstrEmotion is read once, at the start of the thread, so a later change by
            ' DisplayEmotion does not alter a window already built. An unknown or misspelled name
            ' gives −1.
            intIndex = getEmotionNdx(mstrEmotion)
            ' The title uses the name exactly as passed, so "fear" gives the title "Emotion: fear"
            ' even though the lookup ignores case. The form is stored in the shared field before
            ' it is shown, which lets DisplayEmotion reach it while it is open.
            mfrmEmotion = New ShowHelp(False, "Emotion: " & mstrEmotion, getEmotionText(intIndex))
            ' ShowDialog runs a modal message loop on this worker thread and blocks until the
            ' window closes or the thread is aborted.
            mfrmEmotion.ShowDialog()
            ' A form shown with ShowDialog is not disposed by closing it, so it is disposed
            ' explicitly once the dialog returns.
            mfrmEmotion.Dispose()
            ' Setting the field to Nothing marks that no window is open, which is what
            ' DisplayEmotion tests before calling HideMe.
            mfrmEmotion = Nothing
        Catch ex As Exception
            ' Any failure, including the abort from DisplayEmotion, disposes the form and leaves
            ' the field empty. No message is shown from this thread.
            If Not mfrmEmotion Is Nothing Then mfrmEmotion.Dispose()
            ' Clearing the field here as well keeps DisplayEmotion from calling HideMe on a form
            ' that has already been disposed.
            mfrmEmotion = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Turns an index from getEmotionNdx into display text. Any negative index gives a placeholder
    ''' prompt instead of an entry, and both cases get the same source credit appended after a blank
    ''' line. There is no upper bound check, so callers are expected to pass only −1 to 35, the
    ''' range getEmotionNdx produces.
    ''' </summary>
    Private Function getEmotionText(ByVal pintIndex As Integer) As String

        Dim strEmotText As String

        ' Example: index 9 returns the Fear entry. A −1 from an unknown name returns the
        ' placeholder, so the window still opens, showing the prompt rather than failing.
        If pintIndex >= 0 Then
            ' Reads the entry that setEmotionsFile placed at this position.
            strEmotText = gstrEmotions(pintIndex)
        Else
            strEmotText = "DEFINE EMOTION FIRST!"
        End If

        ' The credit follows every result, including the placeholder, separated from it by two
        ' line breaks.
        Return strEmotText & vbCrLf & vbCrLf & "Taken from ""Creating Character Emotions"" by Ann Hood, " &
        "Story Press, Cincinatti, Ohio.  Get a copy of this book for more complete examples and a more in depth " &
            "description."

    End Function

    ''' <summary>
    ''' Maps an emotion name to its position in gstrEmotions, or returns −1 when no Case matches.
    ''' Because of Option Compare Text, "FEAR", "fear" and "Fear" all give 9, but spaces and
    ''' punctuation must match exactly. For example, "Love(romantic)" without the space gives −1. An
    ''' empty string also falls through to −1.
    ''' </summary>
    Private Function getEmotionNdx(ByVal strEmotion As String) As Integer

        ' −1 is the not-found value that getEmotionText tests with pintIndex >= 0. It is returned
        ' unchanged when no Case matches.
        Dim intCtr As Integer = -1

        ' The whole string is compared against each Case in turn. Each name appears once, so at
        ' most one branch runs.
        Select Case strEmotion
            Case "Anger"
                intCtr = 0
            Case "Anxiety"
                intCtr = 1
            Case "Apathy"
                intCtr = 2
            Case "Confusion"
                intCtr = 3
            Case "Contentment"
                intCtr = 4
            Case "Curiosity"
                intCtr = 5
            Case "Desire"
                intCtr = 6
            Case "Despair"
                intCtr = 7
            Case "Excitement"
                intCtr = 8
            Case "Fear"
                intCtr = 9
            Case "Fondness"
                intCtr = 10
            Case "Forgiveness"
                intCtr = 11
            Case "Gratitude"
                intCtr = 12
            Case "Grief"
                intCtr = 13
            Case "Guilt"
                intCtr = 14
            Case "Happiness"
                intCtr = 15
            Case "Hate"
                intCtr = 16
            Case "Hope"
                intCtr = 17
            Case "Hostility"
                intCtr = 18
            Case "Irritation"
                intCtr = 19
            Case "Jealousy"
                intCtr = 20
            Case "Loneliness"
                intCtr = 21
            Case "Longing"
                intCtr = 22
            ' This key needs the space and the slash, as in "love (parent/child)". A name written
            ' with the hyphen used in the stored heading, such as "Love (Parent-Child)", gives −1.
            Case "Love (Parent/child)"
                intCtr = 23
            ' Case is ignored here too, so "LOVE (ROMANTIC)" also gives 24, but the space before
            ' the parenthesis is required.
            Case "Love (romantic)"
                intCtr = 24
            Case "Passion"
                intCtr = 25
            Case "Resignation"
                intCtr = 26
            Case "Restlessness"
                intCtr = 27
            Case "Revenge"
                intCtr = 28
            Case "Sadness"
                intCtr = 29
            Case "Shame"
                intCtr = 30
            Case "Surprise"
                intCtr = 31
            Case "Suspicion"
                intCtr = 32
            Case "Sympathy"
                intCtr = 33
            Case "Tenderness"
                intCtr = 34
            Case "Worry"
                intCtr = 35
        End Select
        ' Each Case value must equal the position of its entry in setEmotionsFile. Both lists run
        ' in the same alphabetical order, from 0 for Anger through 35 for Worry.
        Return intCtr

    End Function

End Class
