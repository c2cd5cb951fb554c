Partial Public Class StoryPlannerLibrary
    Inherits System.Windows.Forms.Form

    'Loads Mental Disorder Descriptions into array of strings
    Private Sub setMentalDisorderFile()

        ' Fills slots 0 through 55 of gstrMentalDisorder. The array must already allow index 55.
        ' Otherwise the first out-of-range assignment throws IndexOutOfRangeException, and every
        ' slot after it stays unset.
        gstrMentalDisorder(0) = "Adjustment Disorder" & vbCrLf & vbCrLf & "adjustment disorders are found " &
"in approximately 10% of adults and 32% of adolescents. They are generally self-limiting, not lasting more than 6 months in " &
"duration. Adults generally have a course that is more limited and less severe than adolescents, and require less treatment." &
vbCrLf & vbCrLf &
"The Adjustment Disorder is defined as a maladaptive response to a normal, psychosocial stressor that has occurred in the past three months, " &
"and is not caused by another mental illness. This means that it must last longer than a normal persons response to the stressor and cause impairment " &
"in social, academic, or work functioning. It cannot be caused by grief due to bereavement (death of a loved one)." & vbCrLf & vbCrLf &
 "They present with generalized symptoms such a disruption of mood or conduct, with depression and anxiety being the most common mood disruption. In adults, depression is most common, while in " &
"children conduct and behavioral problems are the most commonly seen. suicidal thoughts may also be seen with this disorder." &
vbCrLf & vbCrLf &
"There is controversy as to whether to treat adjustment disorder at all, since they are so self-limiting. When therapy is indicated, " &
"it generally is brief, time-limited, and very focused on the problems linked directly to the stressor." & vbCrLf & vbCrLf

        ' This entry joins its pieces with + as well as &. Because every operand is a String or
        ' vbCrLf, + concatenates here.
        gstrMentalDisorder(1) = "Agoraphobia" & vbCrLf & vbCrLf & "Agoraphobia attacks can range from mild discomfort to debilitating. Many of us have heard of mental disorders, and most of us think that only certain people become afflicted with these conditions. However this is simply not the case. Mental disorders include panic attacks, anxiety disorders and social anxieties as well. agoraphobia and this is a condition that can strike anyone." + vbCrLf + vbCrLf + "Your life is going along the normal path that you’ve set out when suddenly " +
       "without any warning terror has you in its grip. You feel weak and helpless. Your heart’s pounding and you have trouble breathing. You may even wonder if you’re " +
       "having a heart attack or if you’re about to die. When you finally go to see a " +
       "doctor, you might even be told there’s nothing physically wrong with you." + vbCrLf + vbCrLf + "So when you next suffer from an attack you " +
       "wonder what’s wrong with you. You find that certain situations will bring on " +
       "these frightening attacks and this will be your first clue that you’re " +
       "experiencing a panic attack. Panic attacks are not physical conditions, and " +
       "that is why your doctor might have had trouble diagnosing your complaint." + vbCrLf + vbCrLf + "So, what is agoraphobia you might ask? This is a " +
       "condition where an individual doesn’t wish to go places or face situations " +
       "where they could become exposed to panic attacks. The very word agoraphobia " +
       "itself lets us know the nature of this debilitating condition. ‘Agora’ comes " +
       "from the Greek language and it means places where people meet, or a " +
       "marketplace. ‘Phobia’ is a fear of something. Thus we can understand that " +
       "people who suffer from agoraphobia have a fear of being in crowded places." + vbCrLf + vbCrLf + "After the first attack you may subconsciously be preparing " +
       "for another attack and fearing the symptoms that will leave you feeling " +
       "helpless. This cycle of panic attack and impending panic attack can cause you " +
       "to change your entire lifestyle just to avoid those feelings of terror. As " +
       "panic attacks can occur anywhere at anytime, we generally associate the first " +
       "place that we feel helpless as perhaps the reason for our terror." + vbCrLf + vbCrLf + "An Agoraphobia sufferer will go out of their way to avoid those " +
       "places and situations where a places. This unhealthy lifestyle can in itself " +
       "trigger agoraphobic attacks to occur in everyday normal situations. The " +
       "increased heart rate may also cause a panic attack because you may think that " +
       "you’re having a heart attack." + vbCrLf + vbCrLf + "As you can see this is a vicious and extremely debilitating mental condition. For sufferers of panic attacks they should seek the medical aid of doctors who specialize in these mental may end up being restricted in their lifestyle due to their ever increasing fear of being helpless in the face of a panic attack." + vbCrLf + vbCrLf

        ' The operators switch from & to + partway through the expression; the rule on mixed
        ' operators noted at slot 1 applies.
        gstrMentalDisorder(2) = "Alcohol Addiction" & vbCrLf & vbCrLf & "According to a recent report by the Centers for Disease Control and Prevention " &
 "(CDC), 3.5% of US adults have been dependent on alcohol in the past year and " &
"10.2% of those who drink in deaths among working-aged Americans ages 20-64. " &
"Binge drinking is defined as five or more drinks on one occasion for men or " &
"four or more drinks on one occasion for women. For men, heavy drinking is " &
"defined as consuming 15 drinks or more per week and for women, 8 drinks or more " &
"per week." & vbCrLf & vbCrLf &
"Excessive drinking can put individuals at risk of developing alcohol use disorder (AUD) in " &
"addition to other health problems. The National Institute on Alcohol abuse and " &
"Alcoholism reports that approximately 17 million adults in the United States, " &
"ages 18 and older, had AUD in 2012. This includes 11.2 million men and 5.7 " &
"million women. To be diagnosed with Alcohol Use Disorder, individuals must meet " &
"certain diagnostic criteria. Some of that criteria includes:" & vbCrLf &
"•Problems controlling intake of alcohol" & vbCrLf &
"•Continued use of alcohol despite problems resulting from drinking" & vbCrLf &
"•Developing a tolerance" & vbCrLf &
"•Drinking that leads to risky situations" & vbCrLf & vbCrLf &
"Recovery from alcoholism is a multi-faceted event, and it’s generally different for " +
"everyone to some degree. However, there are a few general aspects to recovery – " +
"especially concerning alcohol – that can be addressed." + vbCrLf + vbCrLf +
"First, however, it’s not a bad idea to go over the warning signs of alcoholism, for the one suffering, of course, but also for the loved one who may be the one to recognize the behavior. Overall changes in behavior are a clear sign, but in many cases, difficult to define. The need for excessive or sudden privacy and becoming emotionally unreachable are often clear warning signs. As well, general moodiness, irritability and becoming over-sensitive to ordinary situations are a signpost to alcoholism. More obvious signs are a preoccupation with supply and hiding stashes of booze. Changes in weight and unusual patterns of eating are also clear signs along with poor hygiene and carelessness in appearance." + vbCrLf + vbCrLf +
"The initial abstinence from alcohol often includes detox, which can be the trickiest period, from a medical standpoint. Detox and what this involves should be medically supervised. Even though alcohol is generally regarded as a socially-acceptable and legal substance,  it can easily be the most dangerous to detox from. Depending on the length of alcoholism and the degree of consumption, detox often is augmented by meds, in these case benzodiazepines, which lessen or remove the chance of seizure – which can indeed be life-threatening –  during withdrawal." + vbCrLf + vbCrLf +
"Individuals who are only at risk of mild to moderate withdrawal symptoms can be detoxified as outpatients. However, those at risk of a serious withdrawal syndrome as well as those who have significant or acute comorbid circumstances are generally treated as inpatients. Detoxification does not, in essence, treat alcoholism, and it is crucial to evolve from detoxification to a proper treatment course for alcohol dependence or abuse to reduce the danger of relapse." + vbCrLf + vbCrLf +
"Abstinence can be the toughest stage to cope with because of many factors, including continued withdrawal symptoms, physical cravings, psychological dependence and other triggers that can lead to relapse. Trained addiction counselors can assist with learning coping skills that are necessary to develop a sober mindset and lifestyle. Following approximately two-three months of sobriety, it’s imperative to learn the warning signs of potential relapse. Aside from an addiction specialist/counselor, participation in a 12-step/self-help program can be invaluable here. As well, developing a sense of community and being of service to others in this phase is invaluable to you as well as others." + vbCrLf + vbCrLf +
"It’s imperative that one develop a guard against substitution of substances. Quite often, those in recovery from alcohol will remain abstinent from booze, while (sometimes unwittingly) begin abusing other substances, such as prescription drugs. Warning signs learned from counseling as well as 12-step meetings will be extremely helpful here." + vbCrLf + vbCrLf

        ' Shortest full entry: the title, one paragraph, and the trailing pair of line breaks.
        gstrMentalDisorder(3) = "Alzheimer's Disease" & vbCrLf & vbCrLf & "Alzheimer’s disease. AD is the most common cause of dementia. In AD, nerve " &
"cells in the brain die. The causes of the brain damage of AD are not yet clear. " &
"Symptoms of AD begin slowly with memory problems and become steadily worse. Over " &
"time, the brain damage in AD leads to serious problems in thinking, judgment, " &
"and the ability to carry out daily activities." & vbCrLf & vbCrLf

        ' A straight apostrophe inside a string literal is text, not the start of a comment. Only
        ' a double quote would have to be written twice to appear in the text.
        gstrMentalDisorder(4) = "Anorexia Nervosa" & vbCrLf & vbCrLf & "Anorexia Nervosa is an eating disorder characterized by both psychological and " &
"physiological signs and symptoms related to low body weight and abnormal food " &
"restriction behaviors. Anorexia Nervosa typically presents with two main types " &
"of behavior, either as restricting food intake, or as bingeing with purging. " &
"Additionally a combination of the two types of unhealthy behavior may coexist. " &
"Medical and psychological guidance is often required for treatment." & vbCrLf & vbCrLf &
"•a loss of at least 15 per cent of body weight resulting from refusal to eat " &
"enough food, despite extreme hunger;" & vbCrLf &
"•a disturbance of perceptions of body image in that the person may regard " &
"themselves as fat, overestimating body size the thinner they become;" & vbCrLf &
"•an intense fear of becoming ‘fat’ and of losing control;" & vbCrLf &
"•a tendency to exercise obsessively;" & vbCrLf &
"•a preoccupation with the preparation of food;" & vbCrLf &
"•making lists of ‘good’ and ‘bad’ food." & vbCrLf &
"•Usually, anorexia begins with a weight loss, either resulting from a physical " &
"illness or from dieting." & vbCrLf & vbCrLf &
"Favourable comments cause the person to believe that if thin is good, thinner is better. The body " +
"does not react well to starvation, and erratic eating behaviour begins to dominate the person’s life. " +
"About 40 per cent of people with anorexia will later develop bulimia." & vbCrLf & vbCrLf &
"It all began 4 years ago when I began thinking I was too fat and not slender enough to be good looking. Looking " +
"back it was sometime within 4 or 5 months of my 12th birthday that I began to become obssessed, OBSSESSED " +
"about calories, fat grams, food content, and nutrition. Some of my concern was about the massive food " +
"industry use of chemicals and unnatural processes, trans-fatty acids and saturated fats. I began " +
"researching on the internet and in my local library the abuse of animals, the use of pesticides, and the " +
"links to cancer and other horrible diseases from food." & vbCrLf & vbCrLf &
"I began to limit my eating to organic vegetables and fruits and would not even sit at a table with meat " +
"or processed foods. I cause a lot of trouble with my family and my parents fought with me constantly about " +
"being at the dinner table with my brothers and sisters, like we had always been required. I think my " +
"research was really scaring me, but just the disguise for my real problem, Anorexia Nervosa." & vbCrLf & vbCrLf &
"I continued to do very well in school as I always had so there really wasn’t any concern from teachers or my " +
"guidance counselor about my new habits. I avoided the lunchroom and eating any kind of lunch. I " +
"was eating limited fruits and vegetables throughout the day whenever I could between classes. My friends " +
"remained the same and I still the same but scared of this new information I had learned and also scared I " +
"would become fat. I could barely look at people overweight. I did my best not to look at people in the " +
"hallways, even my teachers or principals who were overweight because it made me nervous. No one noticed my " +
"paranoia except for me." & vbCrLf & vbCrLf &
"I began to notice changes in my weight sometime about 3 monthsafter my first obssession. This was about 2 " +
"months before my 13th birthday. My fights with my parents continued and even when they spoke with my " +
"teachers who made them know that my grades were still very good they were not happy about my food habits " +
"and not being with the family for dinner. I didn’t go out with friends or leave my house I just couldn’t " +
"sit at the table. I would get nauseous just thinking about the food they were eating downstairs and the " +
"amount. While my family ate dinner I ate two laxatives so I could be in the bathroom and bothered less " +
"about coming to eat.(My mom would come upstairs to check on me and ask me to join them and not make such " +
"trouble. My mom is sweet and caring and loves me and she never yelled. My Dad was really angry about the " +
"whole 'mess I had caused'.)" & vbCrLf & vbCrLf &
"I was losing weight and only was able to know this from my clothes that had once been tight or fitting were " +
"now loose or baggy. When I looked in the mirror I could not see any difference so I just figured I needed " +
"to be thinner. I felt I was still in danger of being obese or even just too big and stopped dressing for " +
"gym class. I kept complaining of cramps or headaches and my gym teacher eventually called my house. I " +
"explained to my Mom and Dad that I 'just hadn’t been feeling well' those days. I then claimed to have " +
"forgotten sneakers, gym clothes, or even was sick for school or went late to school on gym day several " +
"times. I didn’t want other girls to see how much weight I still needed to lose and I couldn’t bare to see " +
"other girls larger than me. It made me nervous and anxious to think about dressing for gym." & vbCrLf & vbCrLf &
"I did begin to exercise a lot more than I even used to in order to control the added weight of my pretty " +
"much only fruits and vegetables throughout the day. I never ate cake or candy or a full meal or meat " +
"anymore. At my 13th birthday I almost puked at the amount of food at my friend Megan’s mother’s house. " +
"The cake my Mom bought for me the night before looked like a mountain! I compensated JUST SEEING all the " +
"food by doubling my laxatives to four each day and began to take five the next week." & vbCrLf & vbCrLf &
"I began to get in trouble when my excuse for not dressing for gym became noticed and examined by my gym " +
"teacher. She noticed certain changes in my appearance and withdrawing from competitive activities I used " +
"to enjoy and later she told me 'your face had gotten skinnier'. I also began to get light-headed and the " +
"fake headaches turned into real headaches. I probably was constantly dehydrated and way, way malnourished." & vbCrLf & vbCrLf


        ' The single-quoted passages here are plain text inside the literal, as noted at slot 4.
        gstrMentalDisorder(5) = "Antisocial Personality Disorder" & vbCrLf & vbCrLf & "Also known as Sociopathy. It is known as 'A psychiatric condition in which a " &
"person manipulates, exploits or violates the rights of others … this behavior is " &
"often criminal. One of the biggest signs of Antisocial Personality Disorder (ASPD) " &
"is a pervasive disregard for right and wrong and for society’s norms.' (Source: " &
"Dr. J. Clive Spiegel M.D. in a " & vbCrLf & vbCrLf & "Health Guru Video – https://www.youtube.com) The symptoms of " &
"ASPD tend to be more obvious and identifiable in the late teens to early " &
"twenties. A person cannot be diagnosed with ASPD until he or she is at least 18 " &
"years of age and has usually displayed symptoms of conduct disorder, for example, " &
"stealing or violence, by the age of 15 years old. Conduct Disorder may be " &
"diagnosed 'when a child seriously misbehaves with aggressive or non-aggressive " &
"behaviors against people, animals or property that may be characterized as " &
"belligerent, destructive, threatening, physically cruel, deceitful, " &
"disobedient, or dishonest. This may include stealing, intentional injury, and " & vbCrLf & vbCrLf &
 "forced sexual activity.' (Source: http://behavenet.com/conduct-disorder) ASPD includes " & vbCrLf & vbCrLf &
"both people categorized as sociopaths and people that fit the criteria of being psychopaths." & vbCrLf & vbCrLf &
"This difficult disorder can often result in violations of the law." & vbCrLf & vbCrLf &
"Complications of this very difficult to treat personality disorder include:" & vbCrLf &
"•Drug abuse " & vbCrLf & vbCrLf &
"•Impulse Control Problems – for example excessive gambling and/or drinking" & vbCrLf &
"•Rarely realize they need help or seek treatment on their own" &
"•Often only begin therapy when mandated to do so by a court" &
"•Incarceration in Prison or a Psychiatric Facility" & vbCrLf & vbCrLf &
"Traits of Antisocial Personality Disorder include:" &
"•Constant disregard for social norms along with the violation of legal rights of others often " & vbCrLf &
"dating back into their teenage years, such as Stealing, Pathological lying and Deceit of " & vbCrLf &
"others for personal gain, Aggression" & vbCrLf &
"•An almost impossible time respecting or connecting with other people" & vbCrLf &
"•Often engaging in criminal activity that is often the result of frequent contact and " & vbCrLf &
"problems with the law, police, and/or justice system" & vbCrLf &
"•Impulsive and not able to make plans for the future" & vbCrLf &
"•A quick and aggressive temper resulting in frequent fights with and assaults of others" & vbCrLf &
"•On-going failure to honor obligation or promises" & vbCrLf &
"•Intimidation of others" & vbCrLf &
"•Blatant disregard for the rights and feelings of others" & vbCrLf &
"•Do not have capacity to care about pain or problems they cause others" & vbCrLf &
"•Inability to impossibility of engaging in real intimacy with another person" & vbCrLf &
"•Very adept at displaying superficial charm" & vbCrLf &
"•Flattery of others that is manipulative" & vbCrLf &
"•Manipulative in all areas of personality, relating and life" & vbCrLf &
"•Violent and aggressive behavior is typical" & vbCrLf &
"•Do not feel any guilt for their actions" & vbCrLf &
"•Do not have any empathy for others" & vbCrLf &
"•Have no capacity or feeling of remorse" & vbCrLf & vbCrLf &
"Symptoms (https://www.mayoclinic.org/diseases-conditions/)" & vbCrLf & vbCrLf &
"•Disregard for others' needs or feelings" &
"•Persistent lying, stealing, using aliases, conning others" &
"•Recurring problems with the law" &
"•Repeated violation of the rights of others" &
"•Aggressive, often violent behavior" &
"•Disregard for the safety of self or others" &
"•Impulsive behavior" &
"•Consistently irresponsible" &
"•Lack of remorse for behavior" & vbCrLf & vbCrLf

        ' Slot 26 describes the same condition. A change to how generalized anxiety is described
        ' may need making in both places.
        gstrMentalDisorder(6) = "Anxiety Disorders" & vbCrLf & vbCrLf & "Also known as Generalized Anxiety Disorder. Generalized Anxiety Disorder (GAD) is " &
"a condition in which people experience a constant state of high anxiety, which " &
"does not seem to be attributed to any particular cause. Sufferers feel they are " &
"anxious about everything and have expectations of catastrophe or disaster. The " &
"worry a person experiences is usually extremely out of proportion to the risk. " &
"For instance, if a partner was late home without calling, their thought " &
"processes could include worrying they have had an accident or have died. A " &
"sufferer is unable to calm themselves down and think rationally and in extreme " &
"cases, can become completely overwhelmed and suffer panic attacks." & vbCrLf & vbCrLf &
"The symptoms of Generalized Anxiety can be widespread and debilitating, affecting " &
"people both mentally and physically. Not everyone who suffers from GAD will have " &
"the same symptoms or suffer to the same degree, but the most common symptom is " &
"excessive anxiety and unremitting worry which lasts for at least six months and " &
"is out of proportion to the events, circumstances or risk in a person’s life. The " &
"worry is also not specifically about certain problems, in particular, rather it is " &
"a general worry about a variety of topics, events or activities. This may then " &
"result in excessive reassurance-seeking from others." & vbCrLf & vbCrLf


        ' Criteria (I) through (VI) each end with vbCrLf, so each numbered criterion starts a new
        ' line below its • sub-items.
        gstrMentalDisorder(7) = "Asperger's Syndrome" & vbCrLf & vbCrLf & "Part of Autism Spectrum Disorder. Asperger syndrome (AS) is an autism " &
"spectrum disorder (ASD), one of a distinct group of complex neurodevelopment " &
"disorders characterized by social impairment, communication difficulties, and " &
"restrictive, repetitive, and stereotyped patterns of behavior. Other ASDs include " &
"autistic disorder, childhood disintegrative disorder, and pervasive developmental " &
"disorder not otherwise specified (usually referred to as PDD-NOS). ASDs are " &
"considered neurodevelopmental disorders and are present from infancy or early " &
"childhood. Although early diagnosis using standardized screening by age 2 is the " &
"goal, many with ASD are not detected until later because of limited social demands " &
"and support from parents and caregivers in early life. The severity of " &
"communication and behavioral deficits, and the degree of disability, is variable " &
"in those affected by ASD. Some individuals with ASD are severely disabled and " &
"require very substantial support for basic activities of daily living. Asperger " &
"syndrome is considered by many to be the mildest form of ASD and " & vbCrLf & vbCrLf & "is " &
"synonymous with the most highly functioning individuals with ASD. " &
"The traits of AS are:" &
"(I) Qualitative impairment in social interaction, as manifested by at least two of " &
"the following:" & vbCrLf &
"•(A) marked impairments in the use of multiple nonverbal behaviors such as " &
"eye-to-eye gaze, facial expression, body posture, and gestures to regulate " &
"social interaction" & vbCrLf &
"•(B) failure to develop peer relationships appropriate to developmental level" & vbCrLf &
"•(C) a lack of spontaneous seeking to share enjoyment, interest or " &
"achievements with other people, (e.g.. by a lack of showing, bringing, or " &
"pointing out objects of interest to other people)" & vbCrLf &
"•(D) lack of social or emotional reciprocity" & vbCrLf &
"(II) Restricted repetitive & stereotyped patterns of behavior, interests and " &
"activities, as manifested by at least one of the following:" & vbCrLf &
"•(A) encompassing preoccupation with one or more stereotyped and restricted " &
"patterns of interest that is abnormal either in intensity or focus" & vbCrLf &
"•(B) apparently inflexible adherence to specific, nonfunctional routines or " &
"rituals" & vbCrLf &
"•(C) stereotyped and repetitive motor mannerisms (e.g. hand or finger flapping " &
"or twisting, or complex whole-body movements)" & vbCrLf &
"•(D) persistent preoccupation with parts of objects" & vbCrLf &
"(III) The disturbance causes clinically significant impairments in social, " &
"occupational, or other important areas of functioning." & vbCrLf &
"(IV) There is no clinically significant general delay in language (E.G. single " &
"words used by age 2 years, communicative phrases used by age 3 years)" & vbCrLf &
"(V) There is no clinically significant delay in cognitive development or in the " &
"development of age-appropriate self help skills, adaptive behavior (other than in " &
"social interaction) and curiosity about the environment in childhood." & vbCrLf &
"(VI) Criteria are not met for another specific Pervasive Developmental Disorder " &
"or schizophrenia." & vbCrLf & vbCrLf

        ' The two spaces after some full stops are part of the literal and show as typed.
        gstrMentalDisorder(8) = "Attention Deficit Hyperactivity Disorder" & vbCrLf & vbCrLf &
"Is ADHD really a disorder? The word 'disorder' conjures up images of " &
"illness, disease and serious disabilities.  All parents want to see their child as " &
"the smartest, most capable and best liked boy or girl on the block.  So why would " &
"they want to have a label attached to them that often conveys just the " &
"opposite–such as slow learner, under-achiever or Attention Deficit Hyperactivity " &
"Disorder? What a difference one word can make.  Suppose we changed the last D in " &
"ADHD from 'disorder' to 'difference.'  We could then say that a child with ADHD " &
"has some significant differences in his cognitive ability, emotional sensitivity " &
"and activity level when compared to other children.  This difference is probably " &
"inherited.  His 'skill set' is different from 95% of the children in his class." & vbCrLf & vbCrLf &
"Attention deficit-hyperactivity disorder (ADHD) is a neurobehavioral disorder " &
"that affects 3-5 percent of all American children. It interferes with a person’s " &
"ability to stay on a task and to exercise age-appropriate inhibition (cognitive " &
"alone or both cognitive and behavioral). Some of the warning signs of ADHD " &
"include failure to listen to instructions, inability to organize oneself and " &
"school work, fidgeting with hands and feet, talking too much, leaving projects, " &
"chores and homework unfinished, and having trouble paying attention to and " &
"responding to details. There are several types of ADHD: a predominantly " &
"inattentive subtype, a predominantly hyperactive-impulsive subtype, and a " &
"combined subtype. ADHD is usually diagnosed in childhood, although the condition " &
"can continue into the adult years." & vbCrLf & vbCrLf

        ' Single paragraph followed by the usual pair of trailing line breaks.
        gstrMentalDisorder(9) = "Autism" & vbCrLf & vbCrLf & "Also known as Autism Spectrum Disorder. Autism is classified as one of the " &
"pervasive developmental disorders of the brain. It is not a disease. People with " &
"classical autism show three types of symptoms: impaired social interaction, " &
"problems with verbal and nonverbal communication, and unusual or severely limited " &
"activities and interests. These symptoms can vary in severity. In addition, people " &
"with autism often have abnormal responses to sounds, touch, or other sensory " &
"stimulation. Symptoms usually appear during the first three years of childhood and " &
"continue through life. Recent studies strongly suggest that some people have a " &
"genetic predisposition to autism. researchers are looking for clues about which " &
"genes contribute to this increased susceptibility. In some children, environmental " &
"factors also may play a role. Studies of people with autism have found " &
"abnormalities in several regions of the brain which suggest that autism results " &
"from a disruption of early fetal brain development. Autism affects an estimated 10 " &
"to 20 of every 10,000 people, depending on diagnostic criteria used, and strikes " &
"males about four times more often than females." & vbCrLf & vbCrLf

        ' The opening paragraphs on personality disorders reappear nearly word for word in slots
        ' 14, 27, 32, 34, 37 and twice in 48. Slot 19 repeats part of them. A change to that
        ' shared wording has to be made in each copy.
        gstrMentalDisorder(10) = "Avoidant personality disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster C personality disorders are characterized by anxious, fearful thinking or " &
"behavior. They include avoidant personality disorder, dependent personality " &
"disorder and obsessive compulsive personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Too sensitive to criticism or rejection" & vbCrLf &
"•Feeling inadequate, inferior or unattractive" & vbCrLf &
"•Avoidance of work activities that require interpersonal contact" & vbCrLf &
"•Socially inhibited, timid and isolated, avoiding new activities or meeting " &
"strangers" & vbCrLf &
"•Extreme shyness in social situations and personal relationships" & vbCrLf &
"•Fear of disapproval, embarrassment or ridicule" & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' The question list switches between + and & from line to line. As at slot 1, this joins
        ' the same way only because all operands are strings.
        gstrMentalDisorder(11) = "Binge Eating Disorder" & vbCrLf & vbCrLf &
"Social media can also produce extremely negative effects on those who use it, including pushing people into viewing the behaviors and outcomes associated with eating disorders like anorexia and bulimia as acceptable. Eating disorders are highly complex conditions. And while there is no specific cause for the development of an eating disorder, there are risk factors. These include low serotonin levels in the brain, family history, genetics, and transitions such as moving, starting a new job, or ending a relationship." & vbCrLf & vbCrLf &
 "Binge eating often means eating WAY PAST the comfortable place of feeling full – eating to the point of pain. Binge eating " +
"can be a frenzied hectic behavior where food becomes the primary focus and " +
"everything else is ignored. A binge might last from 1 – 4 hours and during that " +
"time everything – even the food becomes a blur. The only thing on ones mind is " +
"eating another bite of something, especially that which is considered a forbidden " +
"food such as chocolate, or caramel, or high calorie full fat haagen dazs ice " +
"cream, or deep dish pizza, or potato chips, or nachos with loads of cheese." + vbCrLf + vbCrLf +
"If you are wondering if you might be a binge eater answer the following " +
"questions:" + vbCrLf +
"•Do you choose to eat when you are not hungry?" + vbCrLf +
"•Do you overeat or binge on food when you feel stressed out?" + vbCrLf +
"•Do you binge on food when you are bored?" + vbCrLf +
"•Do you eat food as a form of comfort?" + vbCrLf +
"•Do you eat way past the point of comfortable fullness?" + vbCrLf +
"•Do you hide food wrappers so no one will see what you have eaten?" + vbCrLf +
"•Do you eat alone so that no one can see the food you consume?" + vbCrLf +
"•Do you feel bad or guilty after bingeing?" + vbCrLf +
"•Do you eat when you are not hungry?" + vbCrLf +
"•Do you feel compulsive about eating? Like you are driven to eat ALL of " +
"something – like an entire box of chocolates or a whole container of ice cream?" & vbCrLf +
"•Do you feel like you are always thinking about food?" & vbCrLf +
"•Do you plan for and look forward to times when you can eat all by yourself?" & vbCrLf +
"•Do you hide food?" & vbCrLf +
"•Do you eat like a normal person when you are with others and then binge in " +
"private?" & vbCrLf +
"•Do you plan binges and go on special shopping trips to the grocery store with " +
"the sole purpose of getting special forbidden 'binge' foods?" & vbCrLf +
"•Are you concerned that you are out of control with food?" & vbCrLf +
"•Do you eat to escape from your daily pressures?" + vbCrLf +
"•Do you find that dieting never really works for you and that it causes you to " +
"binge even more?" & vbCrLf +
"•Are you miserable about your relationship with food?" & vbCrLf +
"•Do you feel like your food problems control your life?" & vbCrLf +
"•Does your weight have an overall negative effect on your life?" & vbCrLf & vbCrLf +
"If you answered yes to three or more of these statements there is a good chance " +
"that you either have trouble with binge eating or you are well on your way to " +
"creating a binge eating or emotional overeating problem in your life."

        ' Slots 17 and 29 also describe bipolar disorder, so changes to shared terms may be needed
        ' there too.
        gstrMentalDisorder(12) = "Bipolar Disorder" & vbCrLf & vbCrLf & "Also known as Manic Depression, includes Bipolar I and Bipolar II. Depression " &
"that includes alternating times of depression and mania. An affective disorder " &
"that affects approximately 1.5% of the population. With this disorder, a person " &
"has periodic mood swings in which they cycle from depression to mania." & vbCrLf & vbCrLf &
"Depression may be characterized by having a lack of motivation, difficulty doing " &
"tasks, short attention span, decreased appetite, crying spells, difficulty in " &
"getting to sleep or sleeping too much, and in the more severe cases thoughts of " &
"self harm." & vbCrLf & vbCrLf &
"Mania is separated into two types: Full mania and hypomania. Mania may be " &
"characterized by a decreased need for sleep, decreased self-control, " &
"overspending, increased sexual activity, irritability, rage, risk-taking " &
"behaviors, and in the more severe cases psychotic states. Hypomania is described " &
"as having the same behaviors, to a less extreme level." & vbCrLf & vbCrLf &
"A person can experience symptoms of both states (mania/hypomania and depression) " &
"at the same time, in what is known as a mixed state." & vbCrLf & vbCrLf &
"There are three types of bipolar that are generally recognized: Bipolar I, " &
"Bipolar II, and Bipolar III. Bipolar I means that a person has experienced at " &
"least 1 full manic episode and has depressed states. Bipolar II is defined as a " &
"person having had only hypomanic episodes and depressed states. Bipolar III " &
"indicates that a person has not had any manic episodes, only depressed states, " &
"but has a strong family history of bipolar illness." & vbCrLf & vbCrLf &
"Many times people with bipolar disorder are not first diagnosed with bipolar, as " &
"they do not seek care during a manic/hypomanic state. They generally seek care " &
"during a depressed state, and receive a diagnosis of depression. It is later that " &
"they will receive a diagnosis of bipolar when their doctor observes a " &
"manic/hypomanic state, or when an antidepressant causes a manic/hypomanic state. " &
"This occurs due to the fact that many antidepressants can cause these states in " &
"the bipolar individual." & vbCrLf & vbCrLf &
"There is no test for bipolar disorder. It is a diagnosis made either from the " &
"observation of the client, or from a verbal history by the client and/or " &
"significant others in their lives. There is no cure for bipolar disorder. " &
"However, it can be controlled, and most individuals take medication on a life-long " &
"basis for this disorder. Therapy is often used with bipolar patients in order to " &
"assist them in adjusting to life without moodswings." & vbCrLf & vbCrLf &
"Medications for this disorder include lithium, a naturally occuring salt, " &
"anti-epileptic medications such as tegretol, depakote, neurontin, and topamax, " &
"and anti-psychotic medications such as zyprexa, and the more recently FDA " &
"approved zyprasidone (geodon). Other medications may be used for related " &
"symptoms."

        ' Ends on the last bullet with no trailing line break.
        gstrMentalDisorder(13) = "Body Dysmorphic Disorder" & vbCrLf & vbCrLf & "In a recent survey of 813 adults ages 19 to 39 conducted by " &
"Psychology of Men & Masculinity journal, women of normal weight tended to " &
"perceive themselves as overweight, while normal-weight men often perceived " &
"themselves as too skinny. In addition, nearly half of the men assessed as " &
"overweight perceived themselves to be of normal weight. " &
"What creates the distorted self-image? Researchers theorize that societal " &
"influences such as the media, which provides thinner-than-average role models for " &
"women and bulkier-than-normal examples for men, may be largely responsible. " &
"Consider these examples from the National eating disorders Association:" & vbCrLf &
"•The average American woman is 5’4? tall and weighs 140 pounds, yet the average " &
"American female model is 5’11'' tall and weighs 117 pounds." & vbCrLf &
"•Most fashion models are thinner than 98 percent of American women." & vbCrLf &
"•Almost half of American elementary school students in the first through third " &
"grades want to be thinner." & vbCrLf &
"•Four out of five children at the age of 10 are afraid of being fat."

        ' Carries the shared personality disorder preamble noted at slot 10, then its own
        ' description and two symptom lists.
        gstrMentalDisorder(14) = "Borderline Personality Disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble \perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Borderline Personality Disorder is a condition characterized by impulsive " &
"actions, mood instability, and chaotic relationships. Personality disorders are " &
"chronic patterns of behavior that impair relationships and work. The cause of " &
"borderline personality disorder (BPD) is unknown. People with BPD are impulsive " &
"in areas that have a potential for self-harm, such as drug use, drinking, and " &
"other risk-taking behaviors. Risk factors for BPD include abandonment issues in " &
"childhood or adolescence, sexual abuse, disrupted family life, and poor " &
"communication within the family. This personality disorder tends to occur more " &
"often in women and among hospitalized psychiatric patients." & vbCrLf & vbCrLf &
"Relationships with others are intense and unstable, swinging wildly from love to " &
"hate and back again. People with BPD will engage in frantic efforts to avoid real " &
"or imagined abandonment. BPD patients may also have uncertainties about their " &
"identity or self-image. They tend to see things in terms of extremes, either all " &
"good or all bad. Such people also typically view themselves as victims of " &
"circumstance and take little responsibility for themselves or their problems." & vbCrLf & vbCrLf &
"Symptoms (https://www.mayoclinic.org/diseases-conditions/)" & vbCrLf & vbCrLf &
"•Impulsive and risky behavior, such as having unsafe sex, gambling or binge " &
"eating" & vbCrLf &
"•Unstable or fragile self-image" & vbCrLf &
"•Unstable and intense relationships" & vbCrLf &
"•Up and down moods, often as a reaction to interpersonal stress" & vbCrLf &
"•Suicidal behavior or threats of self-injury" & vbCrLf &
"•Intense fear of being alone or abandoned" & vbCrLf &
"•Ongoing feelings of emptiness" & vbCrLf &
"•Frequent, intense displays of anger" & vbCrLf &
"•Stress-related paranoia that comes and goes" & vbCrLf & vbCrLf &
"Other symptoms include:" & vbCrLf &
"•Frequent displays of inappropriate anger" & vbCrLf &
"•Recurrent suicidal gestures such as wrist cutting, overdosing, or " &
"self-mutilation" & vbCrLf &
"•Feelings of emptiness and boredom" & vbCrLf &
"•Intolerance of being alone" & vbCrLf &
"•Impulsiveness with money, substance abuse, sexual relationships, binge eating, " &
"or shoplifting"

        ' Ends on its last sentence with no trailing line breaks.
        gstrMentalDisorder(15) = "Bulimia Nervosa" & vbCrLf & vbCrLf & "Anorexia and bulimia are the two most serious eating disorders. Each illness " &
"involves a preoccupation with control over body weight, eating and food. People " &
"with anorexia are determined to control the amounts of food they eat. People with " &
"bulimia tend to feel out of control where food is concerned. Anorexia affects two " &
"out of every 100 teenage girls, although the illness can be experienced earlier " &
"and later in life. Most anorexia sufferers are female, but males also suffer from " &
"the disorder. Bulimia affects one in six females from the late teens. More " &
"females than males suffer from bulimia. Both illnesses can be overcome and it is " &
"important for the person to seek advice about either condition as early as " &
"possible." & vbCrLf & vbCrLf &
"Bulimia is characterised by:" & vbCrLf &
"•eating binges which involve consumption of large amounts of calorie-rich food, " &
"during which the person feels a loss of personal control and self disgust;" & vbCrLf &
"•attempts to compensate for binges and to avoid weight gain by self-induced " &
"vomiting, and/or abuse of laxatives and fluid tablets; and" & vbCrLf &
"•a combination of restricted eating and compulsive exercise so that control of " &
"weight dominates the person’s life." & vbCrLf &
"A person with bulimia is usually average or slightly above average weight for " &
"height, so is often less recognisable than the person with anorexia. Bulimia often " &
"starts with rigid weight reduction dieting in the ‘pursuit of thinness’. " &
"Inadequate nutrition causes tiredness and powerful urges to binge eat. Vomiting " &
"after a binge seems to bring a sense of relief, but this is temporary and soon " &
"turns to depression and guilt. Some people use laxatives, apparently unaware that " &
"laxatives do not reduce kilojoules/fat content, and serve only to eliminate vital " &
"trace elements and to dehydrate the body. The person can make frantic efforts to " &
"break from the pattern, but the vicious binge/purge/exercise cycle, and the " &
"feelings associated with it, may have become compulsive and uncontrollable. A " &
"person with bulimia may experience chemical imbalances in the body which bring " &
"about lethargy, depression and clouded thinking"

        ' Ends on its last sentence with no trailing line breaks.
        gstrMentalDisorder(16) = "Conduct Disorder" & vbCrLf & vbCrLf & "conduct disorder essentially means that the person violates the social norms " &
"and rights of others. It is generally a male disorder, occurring in 9% of boys " &
"and 2% of girls under the age of 18. Those with this disorder are habitually in " &
"trouble, be it with parents, teachers or peers. Despite presenting a tough image " &
"to those around them, they have a low self-esteem. Their frustration tolerance, " &
"irritability, temper outbursts and recklessness are hallmarks. Conduct Disorder " &
"may lead to adult antisocial personality disorder." & vbCrLf & vbCrLf &
"They manifest with chronic lying and cheating, and physical aggression and " &
"cruelty to other people and animals is common. They may destroy others property " &
"through vandalism, or more permanently through acts such as setting fires. Theft " &
"and stealing is also a common trait. Many of those with this disorder turn to " &
"drugs, alcohol and tobacco use; and usually begin having sexual relations with " &
"multiple partners at an early age." & "Conduct Disorder usually appears before " &
"puberty in males, and after puberty in females. Many of these children have normal " &
"IQ’s, but have two or three years behind academically, and have lower verbal " &
"skills and abstract reasoning abilities. Hence, they appear to make mistakes often " &
"when verbally told how to do a task. Their manipulative, problem-solving " &
"abilities are often high however. The difference between outcomes in children may " &
"be the parent’s view of the child: is the child a screw-up, or a child with " &
"academic difficulties that needs extra help." & "Risk factors for conduct " &
"disorder include a family history of antisocial personality disorder, sexual, " &
"physical or emotional abuse, a learning disorder, and an environment that makes " &
"trouble attractive."

        ' Ends on its last sentence with no trailing line breaks.
        gstrMentalDisorder(17) = "Cyclothymic Disorder" & vbCrLf & vbCrLf & "Also known as Cyclothymia. Cyclothymia is a mood disorder in which the " &
"client displays the characteristic ups and downs (depressions and euphorias) of " &
"bipolar disorder, to a much lower extent, to the point of not qualifying for a " &
"diagnosis of Bipolar Disorder. These symptoms must last for a period of at least " &
"two years, with no period longer than 2 months in which they have been at a " &
"normal state, and no mixed episodes may have occurred." & "After the two-year " &
"period, if the client begins to display full depressive or manic symptoms, then a " &
"diagnosis of either Depression and Cyclothymia can be given or a diagnosis of " &
"either Bipolar I or Bipolar II and Cyclothymia can be given." & vbCrLf & vbCrLf &
"The age of onset of Cyclothymia is generally in early adulthood, and is gradual, " &
"so it is difficult to pinpoint the exact time of onset. The alternating ups and " &
"downs may fluctuate in hours, weeks or months. Times of normal emotions may last " &
"for up to 2 months. These clients are not as disabled as those suffering from " &
"bipolar disorder, and can generally act in social and work situations, although " &
"not at full capacity." & vbCrLf & vbCrLf &
"Treatment for Cyclothymia consists of the use of anti-epileptics such as " &
"lithium, depakote, tegretol, neurontin, and lamactil to name a few. Anti-psychotics " &
"are generally not utilized. Anti-depressants are also generally not utilized as " &
"they have the potential to make a person manic, and the depression does not last " &
"long enough for them to take effect."

        ' Ends on its last sentence with no trailing line breaks.
        gstrMentalDisorder(18) = "Dementia" & vbCrLf & vbCrLf & "Dementia refers to a group of symptoms that are caused by changes in brain " &
"function. Signs of dementia include changes in memory, personality, and behavior. " &
"Dementia makes it hard for a person to carry out normal daily activities." & vbCrLf & vbCrLf &
"A person with dementia may ask the same questions repeatedly and get lost in " &
"familiar places. He or she may be unable to follow directions; be disoriented " &
"about time, people, and places; and neglect personal safety, hygiene, and " &
"nutrition." & vbCrLf & vbCrLf &
"Older people with dementia were once called senile, and it was thought that " &
"becoming senile was just part of getting old. But dementia is not a normal part " &
"of aging. It is important to find out the cause of a person’s dementia. Some " &
"causes of dementia can be treated and reversed. Others are due to irreversible " &
"changes in the brain and cannot be cured." & "Dementia is caused by many " &
"conditions that affect the brain. Some causes of dementia can be reversed, and " &
"others cannot." & vbCrLf & vbCrLf &
"Treatable conditions that can cause dementia include a high fever, dehydration, " &
"vitamin deficiency and poor nutrition, bad reactions to medicines, problems with " &
"the thyroid gland, or a minor head injury. Medical conditions like these can be " &
"serious and should be treated by a doctor as soon as possible." & vbCrLf & vbCrLf &
"Conditions or diseases that cause irreversible dementia, especially in older " &
"people, include Alzheimer’s disease (AD), dementia with Lewy bodies, and " &
"multi-infarct dementia (MID), also called vascular dementia."


        ' Starts partway into the shared personality disorder preamble noted at slot 10, at its
        ' second paragraph, and includes the Cluster C paragraph.
        gstrMentalDisorder(19) = "Dependent Personality Disorder" & vbCrLf & vbCrLf & "In some cases, you may not realize that you have a personality disorder " &
"because your way of thinking and behaving seems natural to you. And you may blame " &
"others for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster C personality disorders are characterized by anxious, fearful thinking or " &
"behavior. They include avoidant personality disorder, dependent personality " &
"disorder and obsessive compulsive personality disorder." & vbCrLf & vbCrLf &
"Also known as Asthenic Personality Disorder. A personality disorder is identified " &
"by a pervasive pattern of experience and behavior that is abnormal with respect " &
"to any of the following two: thinking, mood, personal relations, and the control " &
"of impulses. The character of a person is shown through his or her personality – " &
"by the way an individual thinks, feels, and behaves. When the behavior is " &
"inflexible, maladaptive, and antisocial, then that individual is diagnosed with a " &
"personality disorder. Most personality disorders begin as problems in personal " &
"development and character which peak during adolescence and then are defined as " &
"personality disorders." & vbCrLf &
"• Dependents - Dependents typically go around eliciting constant and repeated " &
"reassurances and advice from a myriad sources. This recurrent solicitation of " &
"succour is proof that the codependent seeks to transfer responsibility for his or " &
"her life to others, whether they have agreed to assume it or not. This recoil and " &
"studious avoidance of challenges may give the wrong impression that the Dependent " &
"is indolent or insipid. Yet, most Dependents are neither. They are often fired by " &
"repressed ambition, energy, and imagination. It is their lack self-confidence " &
"that holds them back. " &
"They don’t trust their own abilities and judgment. Absent an inner compass and a " &
"realistic assessment of their positive qualities on the one hand and limitations " &
"on the other hand, Dependents are forced to rely on crucial input from the " &
"outside. Realizing this, their behavior becomes self-negating: they never " &
"disagree with meaningful others or criticizes them. They are afraid to lose their " &
"support and emotional nurturance." + vbCrLf + "• Counterdependents - Counterdependents reject and despise authority and often clash " +
"with authority figures (parents, boss, the Law). Their sense of self-worth and " +
"their very self-identity are premised on and derived from (in other words, are " +
"dependent on) these acts of bravura and defiance. Counterdependents are fiercely " +
"independent, controlling, self-cantered, and aggressive. Many of them are " +
"antisocial and use Projective Identification (i.e. force people to behave in ways " +
"that buttresses and affirm the counterdependent’s view of the world and his " +
"expectations). These behavior patterns are often the result of a deep-seated fear " +
"of intimacy. In an intimate relationship, the counterdependent feels enslaved, " +
"ensnared, and captive. Counterdependents are locked into 'approach-avoidance " +
"repetition complex' cycles. Hesitant approach is followed by avoidance of " +
"commitment. They are 'lone wolves' and bad team players. " + vbCrLf +
"• Codependents - Like dependents (people with the Dependent Personality " +
"Disorder), codependents depend on other people for their emotional gratification " +
"and the performance of both inconsequential and crucial daily and psychological " +
"functions. Codependents are needy, demanding, and submissive. They suffer from " +
"abandonment anxiety and, to avoid being overwhelmed by it, they cling to others " +
"and act immaturely. These behaviors are intended to elicit protective responses " +
"and to safeguard the 'relationship' with their companion or mate upon whom they " +
"depend. Codependents appear to be impervious to abuse. No matter how badly " +
"mistreated, they remain committed. This is where the 'co' in 'co-dependence' " +
"comes into play. By accepting the role of victims, codependents seek to control " +
"their abusers and manipulate them. It is a danse macabre in which both members of " +
"the dyad collaborate." & vbCrLf & vbCrLf &
"Symptoms(https://www.mayoclinic.org/diseases-conditions/)" & vbCrLf & vbCrLf &
"•Excessive dependence on others and feeling the need to be taken care of" & vbCrLf &
"•Submissive or clingy behavior toward others" & vbCrLf &
"•Fear of having to provide self-care or fend for yourself if left alone" & vbCrLf &
"•Lack of self-confidence, requiring excessive advice and reassurance from others " &
"to make even small decisions" & vbCrLf &
"•Difficulty starting or doing projects on your own due to lack of self-confidence" & vbCrLf &
"•Difficulty disagreeing with others, fearing disapproval" & vbCrLf &
"•Tolerance of poor or abusive treatment, even when other options are available" & vbCrLf &
"•Urgent need to start a new relationship when a close one has ended"

        ' Slot 23 also describes persistent depressive disorder, so wording about it may need to
        ' stay consistent across both slots.
        gstrMentalDisorder(20) = "Depression" & vbCrLf & vbCrLf & "Also known as Major Depressive Disorder. The most common type of " &
"depression treated today is known as major depression. Major depression is " &
"denoted by a lack of energy by the individual, unable to get a good night’s " &
"sleep, and just a general lethargic feeling or feeling blue for extended periods " &
"of time with no breaks in the mood and no apparent cause for the feelings. For " &
"those suffering from major depression they have a tendency to stop doing those " &
"things that they normally enjoy doing. Major depression can be a condition that " &
"will not go away without proper treatment. These symptoms of major depression are " &
"usually defined as such when they persist for a period of at least two weeks " &
"without leaving. Although some people do get and stay better after a bout with " &
"major depression, many times the individual will have to do battle with these " &
"conditions several times throughout their lifetime." & vbCrLf & vbCrLf &
"Persistent Depressive Disorder (formerly called dysthymia) is a type of " &
"depression that is often not as severe as a major depression and is not as " &
"commonly discussed. People who suffer from dysthymia will often have the same " &
"symptoms of major depression to a lesser degree. They may also only experience a " &
"select few of the symptoms that accompany a major depression. Due to the less " &
"pronounced symptoms a person who suffers from dysthymia can sometimes do so for " &
"their entire lives without getting treatment."

        ' The nested quoting near the end is built only from apostrophes. Apostrophes are plain
        ' characters inside the literal, so no doubling rule applies to them.
        gstrMentalDisorder(21) = "Dissociative Identity Disorder" & vbCrLf & vbCrLf & "Formerly known as Multiple Personality Disorder. As told from someone " &
"who has this disorder. " & vbCrLf & vbCrLf & "I had survived the abuse, but it had taken my childhood, and it had nearly destroyed my life." & vbCrLf & vbCrLf &
"My career of mental patient began at age 18. I was diagnosed early with " &
"schizophrenia and major depression. I was a gifted singer/songwriter and artist, " &
"and it was all going to waste. I was locked up, drugged up, shut up, and I " &
"survived. I was finally winning. I had successfully completed 15 years of good " &
"therapy that had saved my life and given me a chance at a 'real life'. I was " &
"happy, productive and strong. I was doing work I loved, and I was in a good, " &
"loving relationship. But now I was having some disturbing flashes of memory " &
"accompanied by unsettling feelings. I called my former therapist and asked if she " &
"could see me. That day, in her office, Gravely Voice said 'Torture', and 6 other " &
"voices I did not recognize, came from my lips. Apparently, those many " &
"hospitalizations and years of hard work in therapy had brought me to a place " &
"where I was just strong enough to begin to know what had been buried since " &
"childhood." & vbCrLf & vbCrLf &
"I had come a long way, and with the speaking of a single word, I felt it all " &
"slipping through my fingers. 'Torture.' Eight days later, at age 44, I was " &
"admitted to yet another mental hospital, with yet another diagnosis. multiple " &
"personality disorder. I was a child tortured by my mother." & vbCrLf & vbCrLf &
"If the previous years had been a battle, this was war. Memories and flashbacks of " &
"horrific childhood abuse flooded me. In order for me to survive repeated physical " &
"and sexual attacks, my child-mind had split itself off again and again, into " &
"separate personalities. Each had existed without knowledge of the others. Once " &
"Gravely Voice told 'The Secret', the others were free to make themselves known. " &
"Each part had come into existence to help this child survive. Each had their own " &
"history, their own story to tell. It was a time of discovery, and pain. There are, " &
"at last count, 44 personalities." & vbCrLf & vbCrLf & "If I did not look for answers " &
"inside, I would not survive this. In the present, the real danger came not from my " &
"aged mother, but from within. One alter personality (a 10 year old boy) had no " &
"words, only fire. Through the years, he had repeatedly attempted to set himself " &
"(and therefore all of us) on fire. He was encouraged to draw. Again and again, " &
"he drew the small; child-body standing engulfed in flame, smoke rising bigger than " &
"the world. Surely someone would see this fire, and understand the bigness of the " &
"hurt, the bigness of the pain. He prayed, ''The Angels will see, and the angels " &
"will say, ‘You are not alone.''' He had to understand that in 1994, he was no " &
"longer a child alone and unseen." & vbCrLf & vbCrLf & "For the Little Ones, the Monster " &
"was there, in the present, waiting. The Monster would be back, they would be " &
"hurt, and there was nothing that could convince them they were safe. One of the " &
"memories was of being hung. Gabriel was present. He went to Heaven but would not " &
"leave the others behind, so he returned with God’s wisdom and peace. He alone " &
"could comfort the children who lived in horrible sadness, terror and pain." & vbCrLf & vbCrLf &
"The Little Blind Girl had witnessed the abuse. I had not met her until she " &
"stumbled around our living room, days before I was hospitalized. As other parts " &
"lived through the memories, and shared the sight of them, she regained her " &
"vision." & vbCrLf & vbCrLf &
"Another alter was known as The One Who Would Cut Us Open. A competent adult (an " &
"aspiring surgeon), he was intent on cutting us open in an operation of sorts. " &
"This was designed to let in the light and air, to heal that stuff inside that was " &
"killing us. It took one more hospitalization to find other, safer ways to deal " &
"with the past. Looking at, and speaking the truth would heal us of our childhood." & vbCrLf & vbCrLf &
"The One Who Walks in Silence explained that, 'If you can’t say the important " &
"things, there is no reason to say anything at all'. She later became the voice for " &
"those of us who had doubts that this was real. She spoke with authority on the " &
"power of 'saying truth out loud'. It was becoming clear that working together, we " &
"could learn to live with the reality of our childhood, and the reality of MPD."

        ' Title only, with no line break and no body. Code that looks for the first line break to
        ' split title from body finds none in this slot, or in slots 25 and 28.
        gstrMentalDisorder(22) = "Drug Addiction"

        ' Ends on the source line with no trailing line break.
        gstrMentalDisorder(23) = "Dysthymic Disorder" & vbCrLf & vbCrLf & "Persistent depressive disorder, also called dysthymia (dis-THIE-me-uh), is a " &
"continuous long-term (chronic) form of depression. You may lose interest in " &
"normal daily activities, feel hopeless, lack productivity, and have low " &
"self-esteem and an overall feeling of inadequacy. These feelings last for years " &
"and may significantly interfere with your relationships, school, work and daily " &
"activities." & vbCrLf & vbCrLf &
"If you have persistent depressive disorder, you may find it hard to be upbeat " &
"even on happy occasions — you may be described as having a gloomy personality, " &
"constantly complaining or incapable of having fun. Though persistent depressive " &
"disorder is not as severe as major depression, your current depressed mood may be " &
"mild, moderate or severe." & vbCrLf & vbCrLf &
"Because of the chronic nature of persistent depressive disorder, coping with " &
"depression symptoms can be challenging, but a combination of talk therapy " &
"(psychotherapy) and medication can be effective in treating this condition." & vbCrLf & vbCrLf &
"Symptoms:" & vbCrLf & vbCrLf &
"Persistent depressive disorder symptoms usually come and go over a period of " &
"years, and their intensity can change over time. But typically symptoms don't " &
"disappear for more than two months at a time. In addition, major depression " &
"episodes may occur before or during persistent depressive disorder — this is " &
"sometimes called double depression." & vbCrLf & vbCrLf &
"Symptoms of persistent depressive disorder can cause significant impairment and " &
"may include:" & vbCrLf &
"•Loss of interest in daily activities" & vbCrLf &
"•Sadness, emptiness or feeling down" & vbCrLf &
"•Hopelessness" & vbCrLf &
"•Tiredness and lack of energy" & vbCrLf &
"•Low self-esteem, self-criticism or feeling incapable" & vbCrLf &
"•Trouble concentrating and trouble making decisions" & vbCrLf &
"•Irritability or excessive anger" & vbCrLf &
"•Decreased activity, effectiveness and productivity" & vbCrLf &
"•Avoidance of social activities" & vbCrLf &
"•Feelings of guilt and worries over the past" & vbCrLf &
"•Poor appetite or overeating" & vbCrLf &
"•Sleep problems" & vbCrLf & vbCrLf &
"In children, symptoms of persistent depressive disorder may include depressed " &
"mood and irritability." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Three conditions named in the first paragraph also have their own slots: anorexia
        ' nervosa at 4, bulimia nervosa at 15 and binge eating at 11. Wording about them may need
        ' to stay consistent with those slots. The red-flag list has 16 bullets, each closed by a
        ' single vbCrLf, and the last one adds a second vbCrLf so that a blank line comes before
        ' the Symptoms heading. Like most later slots, this entry ends on the source line with no
        ' trailing line break, unlike slots 0 through 9.
        gstrMentalDisorder(24) = "Eating Disorders" & vbCrLf & vbCrLf & "Eating disorders are serious conditions related to persistent eating behaviors " &
"that negatively impact your health, your emotions and your ability to function " &
"in important areas of life. The most common eating disorders are anorexia " &
"nervosa, bulimia nervosa and binge-eating disorder." & vbCrLf & vbCrLf &
"Most eating disorders involve focusing too much on your weight, body shape and " &
"food, leading to dangerous eating behaviors. These behaviors can significantly " &
"impact your body's ability to get appropriate nutrition. Eating disorders can " &
"harm the heart, digestive system, bones, and teeth and mouth, and lead to other " &
"diseases." & vbCrLf & vbCrLf &
"Eating disorders often develop in the teen and young adult years, although they " &
"can develop at other ages. With treatment, you can return to healthier eating " &
"habits and sometimes reverse serious complications caused by the eating disorder." & vbCrLf & vbCrLf &
"Unfortunately, many people with eating disorders may not think they need " &
"treatment. If you're worried about a loved one, urge him or her to talk to a " &
"doctor. Even if your loved one isn't ready to acknowledge having an issue with " &
"food, you can open the door by expressing concern and a desire to listen." & vbCrLf & vbCrLf &
"Be alert for eating patterns and beliefs that may signal unhealthy behavior, as " &
"well as peer pressure that may trigger eating disorders. Red flags that may " &
"indicate an eating disorder include:" & vbCrLf &
"•Skipping meals or making excuses for not eating" & vbCrLf &
"•Adopting an overly restrictive vegetarian diet" & vbCrLf &
"•Excessive focus on healthy eating" & vbCrLf &
"•Making own meals rather than eating what the family eats" & vbCrLf &
"•Withdrawing from normal social activities" & vbCrLf &
"•Persistent worry or complaining about being fat and talk of losing weight" & vbCrLf &
"•Frequent checking in the mirror for perceived flaws" & vbCrLf &
"•Repeatedly eating large amounts of sweets or high-fat foods" & vbCrLf &
"•Use of dietary supplements, laxatives or herbal products for weight loss" & vbCrLf &
"•Excessive exercise" & vbCrLf &
"•Calluses on the knuckles from inducing vomiting" & vbCrLf &
"•Problems with loss of tooth enamel that may be a sign of repeated vomiting" & vbCrLf &
"•Leaving during meals to use the toilet" & vbCrLf &
"•Eating much more food in a meal or snack than is considered normal" & vbCrLf &
"•Expressing depression, disgust, shame or guilt about eating habits" & vbCrLf &
"•Eating in secret" & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Symptoms vary, depending on the type of eating disorder. Anorexia nervosa, " &
"bulimia nervosa and binge-eating disorder are the most common eating disorders. " &
"Other eating disorders include rumination disorder and avoidant/restrictive food " &
"intake disorder." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Title only; see slot 22.
        gstrMentalDisorder(25) = "Gender Identity Disorder"

        ' Ends on the source line with no trailing line break.
        gstrMentalDisorder(26) = "Generalized Anxiety Disorder" & vbCrLf & vbCrLf & "It's normal to feel anxious from time to time, especially if your life is " &
"stressful. However, excessive, ongoing anxiety and worry that are difficult to " &
"control and interfere with day-to-day activities may be a sign of generalized " &
"anxiety disorder." & vbCrLf & vbCrLf &
"It's possible to develop generalized anxiety disorder as a child or an adult. " &
"Generalized anxiety disorder has symptoms that are similar to panic disorder, " &
"obsessive-compulsive disorder and other types of anxiety, but they're all " &
"different conditions." & vbCrLf & vbCrLf &
"Living with generalized anxiety disorder can be a long-term challenge. In many " &
"cases, it occurs along with other anxiety or mood disorders. In most cases, " &
"generalized anxiety disorder improves with psychotherapy or medications. Making " &
"lifestyle changes, learning coping skills and using relaxation techniques also " &
"can help." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Generalized anxiety disorder symptoms can vary. They may include:" & vbCrLf &
"•Persistent worrying or anxiety about a number of areas that are out of " &
"proportion to the impact of the events" & vbCrLf &
"•Overthinking plans and solutions to all possible worst-case outcomes" & vbCrLf &
"•Perceiving situations and events as threatening, even when they aren't" & vbCrLf &
"•Difficulty handling uncertainty" & vbCrLf &
"•Indecisiveness and fear of making the wrong decision" & vbCrLf &
"•Inability to set aside or let go of a worry" & vbCrLf &
"•Inability to relax, feeling restless, and feeling keyed up or on edge" & vbCrLf &
"•Difficulty concentrating, or the feeling that your mind 'goes blank'" & vbCrLf & vbCrLf &
"Physical signs and symptoms may include:" & vbCrLf &
"•Fatigue" & vbCrLf &
"•Trouble sleeping" & vbCrLf &
"•Muscle tension or muscle aches" & vbCrLf &
"•Trembling, feeling twitchy" & vbCrLf &
"•Nervousness or being easily startled" & vbCrLf &
"•Sweating" & vbCrLf &
"•Nausea, diarrhea or irritable bowel syndrome" & vbCrLf &
"•Irritability" & vbCrLf & vbCrLf &
"There may be times when your worries don't completely consume you, but you still " &
"feel anxious even when there's no apparent reason. For example, you may feel " &
"intense worry about your safety or that of your loved ones, or you may have a " &
"general sense that something bad is about to happen." & vbCrLf & vbCrLf &
"Your anxiety, worry or physical symptoms cause you significant distress in " &
"social, work or other areas of your life. Worries can shift from one concern to " &
"another and may change with time and age." & vbCrLf & vbCrLf &
"Symptoms in children and teenagers:" & vbCrLf & vbCrLf &
"Children and teenagers may have similar worries to adults, but also may have " &
"excessive worries about:" & vbCrLf &
"•Performance at school or sporting events" & vbCrLf &
"•Family members' safety" & vbCrLf &
"•Being on time (punctuality)" & vbCrLf &
"•Earthquakes, nuclear war or other catastrophic events" & vbCrLf & vbCrLf &
"A child or teen with excessive worry may:" & vbCrLf &
"•Feel overly anxious to fit in" & vbCrLf &
"•Be a perfectionist" & vbCrLf &
"•Redo tasks because they aren't perfect the first time" & vbCrLf &
"•Spend excessive time doing homework" & vbCrLf &
"•Lack confidence" & vbCrLf &
"•Strive for approval" & vbCrLf &
"•Require a lot of reassurance about performance" & vbCrLf &
"•Have frequent stomachaches or other physical complaints" & vbCrLf &
"•Avoid going to school or avoid social situations" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' After its source line, this slot continues with the insomnia text that also appears in
        ' slot 43. An edit to that text has to be made in both slots.
        gstrMentalDisorder(27) = "Histrionic personality disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster B personality disorders are characterized by dramatic, overly emotional " &
"or unpredictable thinking or behavior. They include antisocial personality " &
"disorder, borderline personality disorder, histrionic personality disorder and " &
"narcissistic personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Constantly seeking attention" & vbCrLf &
"•Excessively emotional, dramatic or sexually provocative to gain attention" & vbCrLf &
"•Speaks dramatically with strong opinions, but few facts or details to back them " &
"up" & vbCrLf &
"•Easily influenced by others" & vbCrLf &
"•Shallow, rapidly changing emotions" & vbCrLf &
"•Excessive concern with physical appearance" & vbCrLf &
"•Thinks relationships with others are closer than they really are" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/" & vbCrLf & vbCrLf &
"InsomniaInsomnia is a common sleep disorder that can make it hard to fall asleep, " &
"hard to stay asleep, or cause you to wake up too early and not be able to get " &
"back to sleep. You may still feel tired when you wake up. Insomnia can sap not " &
"only your energy level and mood but also your health, work performance and " &
"quality of life." & vbCrLf & vbCrLf &
"How much sleep is enough varies from person to person, but most adults need " &
"seven to eight hours a night." & vbCrLf & vbCrLf &
"At some point, many adults experience short-term (acute) insomnia, which lasts " &
"for days or weeks. It's usually the result of stress or a traumatic event. But " &
"some people have long-term (chronic) insomnia that lasts for a month or more. " &
"Insomnia may be the primary problem, or it may be associated with other medical " &
"conditions or medications." & vbCrLf & vbCrLf &
"You don't have to put up with sleepless nights. Simple changes in your daily " &
"habits can often help." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Insomnia symptoms may include:" & vbCrLf &
"•Difficulty falling asleep at night" & vbCrLf &
"•Waking up during the night" & vbCrLf &
"•Waking up too early" & vbCrLf &
"•Not feeling well-rested after a night's sleep" & vbCrLf &
"•Daytime tiredness or sleepiness" & vbCrLf &
"•Irritability, depression or anxiety" & vbCrLf &
"•Difficulty paying attention, focusing on tasks or remembering" & vbCrLf &
"•Increased errors or accidents" & vbCrLf &
"•Ongoing worries about sleep" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Title only; see slot 22.
        gstrMentalDisorder(28) = "Learning Disorders"

        ' Most bullets name a condition that has its own slot: major depression at 20, bipolar
        ' disorder at 12, seasonal affective disorder at 49, cyclothymic disorder at 17,
        ' premenstrual dysphoric disorder at 42 and persistent depressive disorder at 23. A change
        ' to how one of them is summarised may need to match that slot. Each bullet that spans
        ' several literals has no vbCrLf between its pieces, so it stays on one line. In the last
        ' bullet the separator is a literal question mark, while the other bullets use an em dash.
        ' The entry ends on the source line with no trailing line break.
        gstrMentalDisorder(29) = "Mood Disorders" & vbCrLf & vbCrLf & "If you have a mood disorder, your general emotional state or mood is " &
"distorted or inconsistent with your circumstances and interferes with your " &
"ability to function. You may be extremely sad, empty or irritable (depressed), " &
"or you may have periods of depression alternating with being excessively happy " &
"(mania)." & vbCrLf & vbCrLf &
"Anxiety disorders can also affect your mood and often occur along with depression. " &
"Mood disorders may increase your risk of suicide." & vbCrLf & vbCrLf &
"Some examples of mood disorders include:" & vbCrLf &
"•Major depressive disorder — prolonged and persistent periods of extreme sadness" & vbCrLf &
"•Bipolar disorder — also called manic depression or bipolar affective disorder, " &
"depression that includes alternating times of depression and mania" & vbCrLf &
"•Seasonal affective disorder (SAD) — a form of depression most often associated " &
"with fewer hours of daylight in the far northern and southern latitudes from late " &
"fall to early spring" & vbCrLf &
"•Cyclothymic disorder — a disorder that causes emotional ups and downs that are " &
"less extreme than bipolar disorder" & vbCrLf &
"•Premenstrual dysphoric disorder — mood changes and irritability that occur " &
"during the premenstrual phase of a woman's cycle and go away with the onset of " &
"menses" & vbCrLf &
"•Persistent depressive disorder (dysthymia) — a long-term (chronic) form of " &
"depression" & vbCrLf &
"•Disruptive mood dysregulation disorder — a disorder of chronic, severe and " &
"persistent irritability in children that often includes frequent temper outbursts " &
"that are inconsistent with the child's developmental age" & vbCrLf &
"•Depression related to medical illness — a persistent depressed mood and a " &
"significant loss of pleasure in most or all activities that's directly related to " &
"the physical effects of another medical condition" & vbCrLf &
"•Depression induced by substance use or medication ? depression symptoms that " &
"develop during or soon after substance use or withdrawal or after exposure to a " &
"medication" & vbCrLf & vbCrLf &
"For most people, mood disorders can be successfully treated with medications and " &
"talk therapy (psychotherapy)." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' The title is followed by a second heading line, then the body, each separated by a blank
        ' line.
        gstrMentalDisorder(30) = "Munchausen by Proxy" & vbCrLf & vbCrLf & "Factious disorder imposed on another" & vbCrLf & vbCrLf & "Factitious disorder imposed on another (previously called Munchausen syndrome " &
"by proxy) is when someone falsely claims that another person has physical or " &
"psychological signs or symptoms of illness, or causes injury or disease in " &
"another person with the intention of deceiving others." & vbCrLf & vbCrLf &
"People with this disorder present another person as sick, injured or having " &
"problems functioning, claiming that medical attention is needed. Usually this " &
"involves a parent harming a child. This form of abuse can put a child in serious " &
"danger of injury or unnecessary medical care." & vbCrLf & vbCrLf &
"How those with factitious disorder fake illness" & vbCrLf & vbCrLf &
"Because people with factitious disorder become experts at faking symptoms and " &
"diseases or inflicting real injuries upon themselves, it may be hard for health " &
"care professionals and loved ones to know if illnesses are real or not." & vbCrLf & vbCrLf &
"People with factitious disorder make up symptoms or cause illnesses in several " &
"ways, such as:" & vbCrLf &
"•Exaggerating existing symptoms. Even when an actual medical or psychological " &
"condition exists, they may exaggerate symptoms to appear sicker or more impaired " &
"than is true." & vbCrLf &
"•Making up histories. They may give loved ones, health care professionals or " &
"support groups a false medical history, such as claiming to have had cancer or " &
"AIDS. Or they may falsify medical records to indicate an illness." & vbCrLf &
"•Faking symptoms. They may fake symptoms, such as stomach pain, seizures or " &
"passing out." & vbCrLf &
"•Causing self-harm. They may make themselves sick, for example, by injecting " &
"with bacteria, milk, gasoline or feces. They may injure, cut or burn themselves. " &
"They may take medications, such as blood thinners or drugs for diabetes, to mimic " &
"diseases. They may also interfere with wound healing, such as reopening or " &
"infecting cuts." & vbCrLf &
"•Tampering. They may manipulate medical instruments to skew results, such as " &
"heating up thermometers. Or they may tamper with lab tests, such as contaminating " &
"their urine samples with blood or other substances." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Slot 30 holds the form of this condition imposed on another person. Both slots use the
        ' term factitious disorder and the same source line, so shared wording may need to change
        ' in both. The line "Clever and convincing medical or psychological problems" has no
        ' bullet. It sits after a blank line and directly above the 11 bulleted signs, so it shows
        ' as a sub-heading. Every bullet ends with one vbCrLf, and the last adds a second vbCrLf
        ' to leave a blank line before the source line, which ends the entry with no trailing line
        ' break.
        gstrMentalDisorder(31) = "Munchausen Syndrome" & vbCrLf & vbCrLf & "Factitious disorder is a serious mental disorder in which someone deceives others " &
"by appearing sick, by purposely getting sick or by self-injury. Factitious " &
"disorder also can happen when family members or caregivers falsely present " &
"others, such as children, as being ill, injured or impaired." & vbCrLf & vbCrLf &
"Factitious disorder symptoms can range from mild (slight exaggeration of " &
"symptoms) to severe (previously called Munchausen syndrome). The person may make " &
"up symptoms or even tamper with medical tests to convince others that treatment, " &
"such as high-risk surgery, is needed." & vbCrLf & vbCrLf &
"Factitious disorder is not the same as inventing medical problems for practical " &
"benefit, such as getting out of work or winning a lawsuit. Although people with " &
"factitious disorder know they are causing their symptoms or illnesses, they may " &
"not understand the reasons for their behaviors or recognize themselves as having " &
"a problem." & vbCrLf & vbCrLf &
"Factitious disorder is challenging to identify and hard to treat. However, medical " &
"and psychiatric help are critical for preventing serious injury and even death " &
"caused by the self-harm typical of this disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Factitious disorder symptoms involve mimicking or producing illness or injury or " &
"exaggerating symptoms or impairment to deceive others. People with the disorder " &
"go to great lengths to hide their deception, so it may be difficult to realize " &
"that their symptoms are actually part of a serious mental health disorder. They " &
"continue with the deception, even without receiving any visible benefit or reward " &
"or when faced with objective evidence that doesn't support their claims." & vbCrLf & vbCrLf &
"Factitious disorder signs and symptoms may include:" & vbCrLf & vbCrLf &
"Clever and convincing medical or psychological problems" & vbCrLf &
"•Extensive knowledge of medical terms and diseases" & vbCrLf &
"•Vague or inconsistent symptoms" & vbCrLf &
"•Conditions that get worse for no apparent reason" & vbCrLf &
"•Conditions that don't respond as expected to standard therapies" & vbCrLf &
"•Seeking treatment from many different doctors or hospitals, which may include " &
"using a fake name" & vbCrLf &
"•Reluctance to allow doctors to talk to family or friends or to other health care " &
"professionals" & vbCrLf &
"•Frequent stays in the hospital" & vbCrLf &
"•Eagerness to have frequent testing or risky operations" & vbCrLf &
"•Many surgical scars or evidence of numerous procedures" & vbCrLf &
"•Having few visitors when hospitalized" & vbCrLf &
"•Arguing with doctors and staff" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Carries the shared personality disorder preamble noted at slot 10 and the Cluster B
        ' paragraph that slot 27 also uses.
        gstrMentalDisorder(32) = "Narcissistic Personality Disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster B personality disorders are characterized by dramatic, overly emotional " &
"or unpredictable thinking or behavior. They include antisocial personality " &
"disorder, borderline personality disorder, histrionic personality disorder and " &
"narcissistic personality disorder." & vbCrLf & vbCrLf &
"Narcissistic personality disorder — one of several types of personality disorders " &
"— is a mental condition in which people have an inflated sense of their own " &
"importance, a deep need for excessive attention and admiration, troubled " &
"relationships, and a lack of empathy for others. But behind this mask of extreme " &
"confidence lies a fragile self-esteem that's vulnerable to the slightest " &
"criticism." & vbCrLf & vbCrLf &
"A narcissistic personality disorder causes problems in many areas of life, such " &
"as relationships, work, school or financial affairs. People with narcissistic " &
"personality disorder may be generally unhappy and disappointed when they're not " &
"given the special favors or admiration they believe they deserve. They may find " &
"their relationships unfulfilling, and others may not enjoy being around them." & vbCrLf & vbCrLf &
"Treatment for narcissistic personality disorder centers around talk therapy " &
"(psychotherapy)." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of narcissistic personality disorder and the severity of " &
"symptoms vary. People with the disorder can:" & vbCrLf &
"•Have an exaggerated sense of self-importance" & vbCrLf &
"•Have a sense of entitlement and require constant, excessive admiration" & vbCrLf &
"•Expect to be recognized as superior even without achievements that warrant it" & vbCrLf &
"•Exaggerate achievements and talents" & vbCrLf &
"•Be preoccupied with fantasies about success, power, brilliance, beauty or the " &
"perfect mate" & vbCrLf &
"•Believe they are superior and can only associate with equally special people" & vbCrLf &
"•Monopolize conversations and belittle or look down on people they perceive as " &
"inferior" & vbCrLf &
"•Expect special favors and unquestioning compliance with their expectations" & vbCrLf &
"•Take advantage of others to get what they want" & vbCrLf &
"•Have an inability or unwillingness to recognize the needs and feelings of others" & vbCrLf &
"•Be envious of others and believe others envy them" & vbCrLf &
"•Behave in an arrogant or haughty manner, coming across as conceited, boastful " &
"and pretentious" & vbCrLf &
"•Insist on having the best of everything — for instance, the best car or office" & vbCrLf &
"•Belief that you're special and more important than others" & vbCrLf &
"•Fantasies about power, success and attractiveness" & vbCrLf &
"•Failure to recognize others' needs and feelings" & vbCrLf &
"•Exaggeration of achievements or talents" & vbCrLf &
"•Expectation of constant praise and admiration" & vbCrLf &
"•Arrogance" & vbCrLf &
"•Unreasonable expectations of favors and advantages, often taking advantage of " &
"others" & vbCrLf &
"•Envy of others or belief that others envy you" & vbCrLf & vbCrLf &
"At the same time, people with narcissistic personality disorder have trouble " &
"handling anything they perceive as criticism, and they can:" & vbCrLf &
"•Become impatient or angry when they don't receive special treatment" & vbCrLf &
"•Have significant interpersonal problems and easily feel slighted" & vbCrLf &
"•React with rage or contempt and try to belittle the other person to make " &
"themselves appear superior" & vbCrLf &
"•Have difficulty regulating emotions and behavior" & vbCrLf &
"•Experience major problems dealing with stress and adapting to change" & vbCrLf &
"•Feel depressed and moody because they fall short of perfection" & vbCrLf &
"•Have secret feelings of insecurity, shame, vulnerability and humiliation" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Slot 34 is a different condition with a similar name; its text says so at the start and
        ' the end.
        gstrMentalDisorder(33) = "Obsessive-Compulsive Disorder" & vbCrLf & vbCrLf & "Obsessive-compulsive disorder (OCD) features a pattern of unreasonable " &
"thoughts and fears (obsessions) that lead you to do repetitive behaviors " &
"(compulsions). These obsessions and compulsions interfere with daily activities " &
"and cause significant distress." & vbCrLf & vbCrLf &
"You may try to ignore or stop your obsessions, but that only increases your " &
"distress and anxiety. Ultimately, you feel driven to perform compulsive acts to " &
"try to ease your stress. Despite efforts to ignore or get rid of bothersome " &
"thoughts or urges, they keep coming back. This leads to more ritualistic behavior " &
"— the vicious cycle of OCD." & vbCrLf & vbCrLf &
"OCD often centers around certain themes — for example, a fear of getting " &
"contaminated by germs. To ease your contamination fears, you may compulsively " &
"wash your hands until they're sore and chapped." & vbCrLf & vbCrLf &
"If you have OCD, you may be ashamed and embarrassed about the condition, but " &
"treatment can be effective." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Obsessive-compulsive disorder usually includes both obsessions and compulsions. " &
"But it's also possible to have only obsession symptoms or only compulsion " &
"symptoms. You may or may not realize that your obsessions and compulsions are " &
"excessive or unreasonable, but they take up a great deal of time and interfere " &
"with your daily routine and social or work functioning." & vbCrLf & vbCrLf &
"Obsession symptoms" & vbCrLf & vbCrLf &
"OCD obsessions are repeated, persistent and unwanted thoughts, urges or images " &
"that are intrusive and cause distress or anxiety. You might try to ignore them or " &
"get rid of them by performing a compulsive behavior or ritual. These obsessions " &
"typically intrude when you're trying to think of or do other things." & vbCrLf & vbCrLf &
"Obsessions often have themes to them, such as:" & vbCrLf &
"•Fear of contamination or dirt" & vbCrLf &
"•Needing things orderly and symmetrical" & vbCrLf &
"•Aggressive or horrific thoughts about harming yourself or others" & vbCrLf &
"•Unwanted thoughts, including aggression, or sexual or religious subjects" & vbCrLf & vbCrLf &
"Examples of obsession signs and symptoms include:" & vbCrLf &
"•Fear of being contaminated by touching objects others have touched" & vbCrLf &
"•Doubts that you've locked the door or turned off the stove" & vbCrLf &
"•Intense stress when objects aren't orderly or facing a certain way" & vbCrLf &
"•Images of hurting yourself or someone else that are unwanted and make you " &
"uncomfortable" & vbCrLf &
"•Thoughts about shouting obscenities or acting inappropriately that are unwanted " &
"and make you uncomfortable" & vbCrLf &
"•Avoidance of situations that can trigger obsessions, such as shaking hands" & vbCrLf &
"•Distress about unpleasant sexual images repeating in your mind" & vbCrLf & vbCrLf &
"Compulsion symptoms" & vbCrLf & vbCrLf &
"OCD compulsions are repetitive behaviors that you feel driven to perform. These " &
"repetitive behaviors or mental acts are meant to prevent or reduce anxiety " &
"related to your obsessions or prevent something bad from happening. However, " &
"engaging in the compulsions brings no pleasure and may offer only a temporary " &
"relief from anxiety." & vbCrLf & vbCrLf &
"You may make up rules or rituals to follow that help control your anxiety when " &
"you're having obsessive thoughts. These compulsions are excessive and often are " &
"not realistically related to the problem they're intended to fix." & vbCrLf & vbCrLf &
"As with obsessions, compulsions typically have themes, such as:" & vbCrLf &
"•Washing and cleaning" & vbCrLf &
"•Checking" & vbCrLf &
"•Counting" & vbCrLf &
"•Orderliness" & vbCrLf &
"•Following a strict routine" & vbCrLf &
"•Demanding reassurances" & vbCrLf & vbCrLf &
"Examples of compulsion signs and symptoms include:" & vbCrLf &
"•Hand-washing until your skin becomes raw" & vbCrLf &
"•Checking doors repeatedly to make sure they're locked" & vbCrLf &
"•Checking the stove repeatedly to make sure it's off" & vbCrLf &
"•Counting in certain patterns" & vbCrLf &
"•Silently repeating a prayer, word or phrase" & vbCrLf &
"•Arranging your canned goods to face the same way" & vbCrLf & vbCrLf &
"Severity varies" & vbCrLf & vbCrLf &
"OCD usually begins in the teen or young adult years. Symptoms usually begin " &
"gradually and tend to vary in severity throughout life. Symptoms generally " &
"worsen when you experience greater stress. OCD, usually considered a lifelong " &
"disorder, can have mild to moderate symptoms or be so severe and time-consuming " &
"that it becomes disabling." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' The preamble pieces are joined with + while the paragraph breaks use &. As at slot 1,
        ' this only works because every operand is a string.
        gstrMentalDisorder(34) = "Obsessive Compulsive Personality Disorder" & vbCrLf & vbCrLf & "Not the same as Obsessive Compulsive Disorder." & vbCrLf & vbCrLf &
"A personality disorder is a type of mental disorder in which you have a rigid and unhealthy pattern of thinking, functioning and " +
"behaving. A person with a personality disorder has trouble perceiving and relating to situations and " +
"people. This causes significant problems and limitations in relationships, social " +
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " +
"your way of thinking and behaving seems natural to you. And you may blame others " +
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " +
"are many types of personality disorders. Some types may become less obvious " +
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " +
"characteristics and symptoms. Many people with one personality disorder also have " +
"signs and symptoms of at least one additional personality disorder. It's not " +
"necessary to exhibit all the signs and symptoms listed for a disorder to be " +
"diagnosed." & vbCrLf & vbCrLf &
"Cluster C personality disorders are characterized by anxious, fearful thinking or " +
"behavior. They include avoidant personality disorder, dependent personality " +
"disorder and obsessive-compulsive personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Preoccupation with details, orderliness and rules" & vbCrLf &
"•Extreme perfectionism, resulting in dysfunction and distress when perfection is " +
"not " + vbCrLf +
"achieved, such as feeling unable to finish a project because you don't meet your " +
"own strict standards" & vbCrLf &
"•Desire to be in control of people, tasks and situations, and inability to " +
"delegate tasks" & vbCrLf &
"•Neglect of friends and enjoyable activities because of excessive commitment to " +
"work or a project" & vbCrLf &
"•Inability to discard broken or worthless objects" & vbCrLf &
"•Rigid and stubborn" & vbCrLf &
"•Inflexible about morality, ethics or values" & vbCrLf &
"•Tight, miserly control over budgeting and spending money" & vbCrLf & vbCrLf &
"Obsessive-compulsive personality disorder is not the same as obsessive-compulsive " +
"disorder, a type of anxiety disorder." + vbCrLf + vbCrLf +
"https://www.mayoclinic.org/diseases-conditions/"

        ' The heading is written "Symptoms:" with a colon here and at slot 23. Other slots use
        ' "Symptoms" alone or followed by a source. Any code that looks for the heading by exact
        ' text has to allow for both forms. The criteria come in three groups: mood, behaviour and
        ' vindictiveness. Each group has a colon-ended heading line followed by its bullets, and
        ' each group ends with two vbCrLf, so a blank line separates the groups. The severity list
        ' follows the same pattern. Slot 16 describes conduct disorder, a related childhood
        ' behaviour condition.
        gstrMentalDisorder(35) = "Oppositional Defiant Disorder" & vbCrLf & vbCrLf & "Even the best-behaved children can be difficult and challenging at times. But " &
"if your child or teenager has a frequent and persistent pattern of anger, " &
"irritability, arguing, defiance or vindictiveness toward you and other authority " &
"figures, he or she may have oppositional defiant disorder (ODD)." & vbCrLf & vbCrLf &
"As a parent, you don't have to go it alone in trying to manage a child with ODD. " &
"Doctors, mental health professionals and child development experts can help." & vbCrLf & vbCrLf &
"Behavioral treatment of ODD involves learning skills to help build positive family " &
"interactions and to manage problematic behaviors. Additional therapy, and " &
"possibly medications, may be needed to treat related mental health disorders." & vbCrLf & vbCrLf &
"Symptoms:" & vbCrLf & vbCrLf &
"Sometimes it's difficult to recognize the difference between a strong-willed or " &
"emotional child and one with oppositional defiant disorder. It's normal to " &
"exhibit oppositional behavior at certain stages of a child's development." & vbCrLf & vbCrLf &
"Signs of ODD generally begin during preschool years. Sometimes ODD may develop " &
"later, but almost always before the early teen years. These behaviors cause " &
"significant impairment with family, social activities, school and work." & vbCrLf & vbCrLf &
"The Diagnostic and Statistical Manual of Mental Disorders (DSM-5), published by " &
"the American Psychiatric Association, lists criteria for diagnosing ODD. The " &
"DSM-5 criteria include emotional and behavioral symptoms that last at least six " &
"months." & vbCrLf & vbCrLf &
"Angry and irritable mood:" & vbCrLf &
"•Often and easily loses temper" & vbCrLf &
"•Is frequently touchy and easily annoyed by others" & vbCrLf &
"•Is often angry and resentful" & vbCrLf & vbCrLf &
"Argumentative and defiant behavior:" & vbCrLf &
"•Often argues with adults or people in authority" & vbCrLf &
"•Often actively defies or refuses to comply with adults' requests or rules" & vbCrLf &
"•Often deliberately annoys or upsets people" & vbCrLf &
"•Often blames others for his or her mistakes or misbehavior" & vbCrLf & vbCrLf &
"Vindictiveness:" & vbCrLf &
"•Is often spiteful or vindictive" & vbCrLf &
"•Has shown spiteful or vindictive behavior at least twice in the past six months" & vbCrLf & vbCrLf &
"ODD can vary in severity:" & vbCrLf &
"•Mild. Symptoms occur only in one setting, such as only at home, school, work or " &
"with peers." & vbCrLf &
"•Moderate. Some symptoms occur in at least two settings." & vbCrLf &
"•Severe. Some symptoms occur in three or more settings." & vbCrLf & vbCrLf &
"For some children, symptoms may first be seen only at home, but with time extend " &
"to other settings, such as school and with friends." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Ends on its last sentence with no trailing line breaks.
        gstrMentalDisorder(36) = "Panic Disorder" & vbCrLf & vbCrLf & "A panic attack is a sudden episode of intense fear that triggers severe " &
"physical reactions when there is no real danger or apparent cause. Panic attacks " &
"can be very frightening. When panic attacks occur, you might think you're losing " &
"control, having a heart attack or even dying." & vbCrLf & vbCrLf &
"Many people have just one or two panic attacks in their lifetimes, and the " &
"problem goes away, perhaps when a stressful situation ends. But if you've had " &
"recurrent, unexpected panic attacks and spent long periods in constant fear of " &
"another attack, you may have a condition called panic disorder." & vbCrLf & vbCrLf &
"Although panic attacks themselves aren't life-threatening, they can be " &
"frightening and significantly affect your quality of life. But treatment can be " &
"very effective." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Panic attacks typically begin suddenly, without warning. They can strike at any " &
"time — when you're driving a car, at the mall, sound asleep or in the middle of a " &
"business meeting. You may have occasional panic attacks, or they may occur " &
"frequently." & vbCrLf & vbCrLf &
"Panic attacks have many variations, but symptoms usually peak within minutes. You " &
"may feel fatigued and worn out after a panic attack subsides." & vbCrLf & vbCrLf &
"Panic attacks typically include some of these signs or symptoms:" & vbCrLf &
"•Sense of impending doom or danger" & vbCrLf &
"•Fear of loss of control or death" & vbCrLf &
"•Rapid, pounding heart rate" & vbCrLf &
"•Sweating" & vbCrLf &
"•Trembling or shaking" & vbCrLf &
"•Shortness of breath or tightness in your throat" & vbCrLf &
"•Chills" & vbCrLf &
"•Hot flashes" & vbCrLf &
"•Nausea" & vbCrLf &
"•Abdominal cramping" & vbCrLf &
"•Chest pain" & vbCrLf &
"•Headache" & vbCrLf &
"•Dizziness, lightheadedness or faintness" & vbCrLf &
"•Numbness or tingling sensation" & vbCrLf &
"•Feeling of unreality or detachment" & vbCrLf & vbCrLf &
"One of the worst things about panic attacks is the intense fear that you'll have " &
"another one. You may fear having panic attacks so much that you avoid certain " &
"situations where they may occur."

        ' Carries the shared personality disorder preamble noted at slot 10 and the Cluster A
        ' paragraph that slot 48 also uses.
        gstrMentalDisorder(37) = "Paranoid Personality Disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster A personality disorders are characterized by odd, eccentric thinking or " &
"behavior. They include paranoid personality disorder, schizoid personality " &
"disorder and schizotypal personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Pervasive distrust and suspicion of others and their motives" & vbCrLf &
"•Unjustified belief that others are trying to harm or deceive you" & vbCrLf &
"•Unjustified suspicion of the loyalty or trustworthiness of others" & vbCrLf &
"•Hesitancy to confide in others due to unreasonable fear that others will use the " &
"information against you" & vbCrLf &
"•Perception of innocent remarks or nonthreatening situations as personal insults " &
"or attacks" & vbCrLf &
"•Angry or hostile reaction to perceived slights or insults" & vbCrLf &
"•Tendency to hold grudges" & vbCrLf &
"•Unjustified, recurrent suspicion that spouse or sexual partner is unfaithful" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Four vbCrLf in a row leave three blank lines between the first two paragraphs, against
        ' one blank line everywhere else. The same run of four appears in several later slots.
        gstrMentalDisorder(38) = "Parkinson's Disease" & vbCrLf & vbCrLf & "Parkinson's disease is a progressive disorder of the nervous system that " &
"affects movement. It develops gradually, sometimes starting with a barely " &
"noticeable tremor in just one hand. But while a tremor may be the most well-known " &
"sign of Parkinson's disease, the disorder also commonly causes stiffness or " &
"slowing of movement." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"In the early stages of Parkinson's disease, your face may show little or no " &
"expression, or your arms may not swing when you walk. Your speech may become soft " &
"or slurred. Parkinson's disease symptoms worsen as your condition progresses over " &
"time." & vbCrLf & vbCrLf &
"Although Parkinson's disease can't be cured, medications may markedly improve " &
"your symptoms. In occasional cases, your doctor may suggest surgery to regulate " &
"certain regions of your brain and improve your symptoms." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Parkinson's disease symptoms and signs may vary from person to person. Early signs " &
"may be mild and may go unnoticed. Symptoms often begin on one side of your body " &
"and usually remain worse on that side, even after symptoms begin to affect both " &
"sides." & vbCrLf & vbCrLf &
"Parkinson's signs and symptoms may include:" & vbCrLf &
"•Tremor. A tremor, or shaking, usually begins in a limb, often your hand or " &
"fingers. You may notice a back-and-forth rubbing of your thumb and forefinger, " &
"known as a pill-rolling tremor. One characteristic of Parkinson's disease is a " &
"tremor of your hand when it is relaxed (at rest)." & vbCrLf &
"•Slowed movement (bradykinesia). Over time, Parkinson's disease may reduce your " &
"ability to move and slow your movement, making simple tasks difficult and " &
"time-consuming. Your steps may become shorter when you walk, or you may find " &
"difficult to get out of a chair. Also, you may drag your feet as you try to walk, " &
"making it difficult to move." & vbCrLf &
"•Rigid muscles. Muscle stiffness may occur in any part of your body. The stiff " &
"muscles can limit your range of motion and cause you pain." & vbCrLf &
"•Impaired posture and balance. Your posture may become stooped, or you may have " &
"balance problems as a result of Parkinson's disease." & vbCrLf &
"•Loss of automatic movements. In Parkinson's disease, you may have a decreased " &
"ability to perform unconscious movements, including blinking, smiling or swinging " &
"your arms when you walk." & vbCrLf &
"•Speech changes. You may have speech problems as a result of Parkinson's disease. " &
"You may speak softly, quickly, slur or hesitate before talking. Your speech may " &
"be more of a monotone rather than with the usual inflections." & vbCrLf &
"•Writing changes. It may become hard to write, and your writing may appear small." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf after the first paragraph as in slot 38.
        gstrMentalDisorder(39) = "Phobias" & vbCrLf & vbCrLf & "Specific phobias are an overwhelming and unreasonable fear of objects or " &
"situations that pose little real danger but provoke anxiety and avoidance. Unlike " &
"the brief anxiety you may feel when giving a speech or taking a test, specific " &
"phobias are long lasting, cause intense physical and psychological reactions, and " &
"can affect your ability to function normally at work, at school or in social " &
"settings." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Specific phobias are among the most common anxiety disorders, and not all phobias " &
"need treatment. But if a specific phobia affects your daily life, several " &
"therapies are available that can help you work through and overcome your fears — " &
"often permanently." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"A specific phobia involves an intense, persistent fear of a specific object or " &
"situation that's out of proportion to the actual risk. There are many types of " &
"phobias, and it's not unusual to experience a specific phobia about more than one " &
"object or situation. Specific phobias can also occur along with other types of " &
"anxiety disorders." & vbCrLf & vbCrLf &
"Common categories of specific phobias are a fear of:" & vbCrLf &
"•Situations, such as airplanes, enclosed spaces or going to school" & vbCrLf &
"•Nature, such as thunderstorms or heights" & vbCrLf &
"•Animals or insects, such as dogs or spiders" & vbCrLf &
"•Blood, injection or injury, such as needles, accidents or medical procedures" & vbCrLf &
"•Others, such as choking, vomiting, loud noises or clowns" & vbCrLf & vbCrLf &
"Each specific phobia is referred to by its own term. Examples of more common " &
"terms include acrophobia for the fear of heights and claustrophobia for the fear " &
"of confined spaces." & vbCrLf & vbCrLf &
"No matter what specific phobia you have, it's likely to produce these types of " &
"reactions:" & vbCrLf &
"•An immediate feeling of intense fear, anxiety and panic when exposed to or even " &
"thinking about the source of your fear" & vbCrLf &
"•Awareness that your fears are unreasonable or exaggerated but feeling powerless " &
"to control them" & vbCrLf &
"•Worsening anxiety as the situation or object gets closer to you in time or " &
"physical proximity" & vbCrLf &
"•Doing everything possible to avoid the object or situation or enduring it with " &
"intense anxiety or fear" & vbCrLf &
"•Difficulty functioning normally because of your fear" & vbCrLf &
"•Physical reactions and sensations, including sweating, rapid heartbeat, tight " &
"chest or difficulty breathing" & vbCrLf &
"•Feeling nauseated, dizzy or fainting around blood or injuries" & vbCrLf &
"•In children, possibly tantrums, clinging, crying, or refusing to leave a " &
"parent's side or approach their fear" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Longest single entry. Each section heading is followed by two vbCrLf, and each list item
        ' ends with one.
        gstrMentalDisorder(40) = "Post-Traumatic Stress Disorder" & vbCrLf & vbCrLf & "Post-traumatic stress disorder (PTSD) is a mental health condition that's " &
"triggered by a terrifying event — either experiencing it or witnessing it. " &
"Symptoms may include flashbacks, nightmares and severe anxiety, as well as " &
"uncontrollable thoughts about the event." & vbCrLf & vbCrLf &
"Most people who go through traumatic events may have temporary difficulty " &
"adjusting and coping, but with time and good self-care, they usually get better. " &
"If the symptoms get worse, last for months or even years, and interfere with your " &
"day-to-day functioning, you may have PTSD." & vbCrLf & vbCrLf &
"Getting effective treatment after PTSD symptoms develop can be critical to reduce " &
"symptoms and improve function." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Post-traumatic stress disorder symptoms may start within one month of a " &
"traumatic event, but sometimes symptoms may not appear until years after the " &
"event. These symptoms cause significant problems in social or work situations and " &
"in relationships. They can also interfere with your ability to go about your " &
"normal daily tasks." & vbCrLf & vbCrLf &
"PTSD symptoms are generally grouped into four types: intrusive memories, " &
"avoidance, negative changes in thinking and mood, and changes in physical and " &
"emotional reactions. Symptoms can vary over time or vary from person to person." & vbCrLf & vbCrLf &
"Intrusive memories" & vbCrLf & vbCrLf &
"Symptoms of intrusive memories may include:" & vbCrLf &
"•Recurrent, unwanted distressing memories of the traumatic event" & vbCrLf &
"•Reliving the traumatic event as if it were happening again (flashbacks)" & vbCrLf &
"•Upsetting dreams or nightmares about the traumatic event" & vbCrLf &
"•Severe emotional distress or physical reactions to something that reminds you " &
"of the traumatic event" & vbCrLf & vbCrLf &
"Avoidance" & vbCrLf & vbCrLf &
"Symptoms of avoidance may include:" & vbCrLf &
"•Trying to avoid thinking or talking about the traumatic event" & vbCrLf &
"•Avoiding places, activities or people that remind you of the traumatic event" & vbCrLf & vbCrLf &
"Negative changes in thinking and mood" & vbCrLf & vbCrLf &
"Symptoms of negative changes in thinking and mood may include:" & vbCrLf &
"•Negative thoughts about yourself, other people or the world" & vbCrLf &
"•Hopelessness about the future" & vbCrLf &
"•Memory problems, including not remembering important aspects of the traumatic " &
"event" & vbCrLf &
"•Difficulty maintaining close relationships" & vbCrLf &
"•Feeling detached from family and friends" & vbCrLf &
"•Lack of interest in activities you once enjoyed" & vbCrLf &
"•Difficulty experiencing positive emotions" & vbCrLf &
"•Feeling emotionally numb" & vbCrLf & vbCrLf &
"Changes in physical and emotional reactions" & vbCrLf & vbCrLf &
"Symptoms of changes in physical and emotional reactions (also called arousal " &
"symptoms) may include:" & vbCrLf &
"•Being easily startled or frightened" & vbCrLf &
"•Always being on guard for danger" & vbCrLf &
"•Self-destructive behavior, such as drinking too much or driving too fast" & vbCrLf &
"•Trouble sleeping" & vbCrLf &
"•Trouble concentrating" & vbCrLf &
"•Irritability, angry outbursts or aggressive behavior" & vbCrLf &
"•Overwhelming guilt or shame" & vbCrLf & vbCrLf &
"For children 6 years old and younger, signs and symptoms may also include:" & vbCrLf &
"•Re-enacting the traumatic event or aspects of the traumatic event through play" & vbCrLf &
"•Frightening dreams that may or may not include aspects of the traumatic event" & vbCrLf & vbCrLf &
"Intensity of symptoms" & vbCrLf & vbCrLf &
"PTSD symptoms can vary in intensity over time. You may have more PTSD symptoms " &
"when you're stressed in general, or when you come across reminders of what you " &
"went through. For example, you may hear a car backfire and relive combat " &
"experiences. Or you may see a report on the news about a sexual assault and feel " &
"overcome by memories of your own assault." & vbCrLf & vbCrLf &
"When to see a doctor" & vbCrLf & vbCrLf &
"If you have disturbing thoughts and feelings about a traumatic event for more " &
"than a month, if they're severe, or if you feel you're having trouble getting " &
"your life back under control, talk to your doctor or a mental health " &
"professional. Getting treatment as soon as possible can help prevent PTSD " &
"symptoms from getting worse." & vbCrLf & vbCrLf &
"If you have suicidal thoughts" & vbCrLf & vbCrLf &
"If you or someone you know has suicidal thoughts, get help right away through one " &
"or more of these resources:" & vbCrLf &
"•Reach out to a close friend or loved one." & vbCrLf &
"•Contact a minister, a spiritual leader or someone in your faith community." & vbCrLf &
"•Call a suicide hotline number — in the United States, call the National Suicide " &
"Prevention Lifeline at 1-800-273-TALK (1-800-273-8255) to reach a trained " &
"counselor. Use that same number and press 1 to reach the Veterans Crisis Line." & vbCrLf &
"•Make an appointment with your doctor or a mental health professional." & vbCrLf & vbCrLf &
"When to get emergency help" & vbCrLf & vbCrLf &
"If you think you may hurt yourself or attempt suicide, call 911 or your local " &
"emergency number immediately." & vbCrLf & vbCrLf &
"If you know someone who's in danger of attempting suicide or has made a suicide " &
"attempt, make sure someone stays with that person to keep him or her safe. Call " &
"911 or your local emergency number immediately. Or, if you can do so safely, take " &
"the person to the nearest hospital emergency room." & vbCrLf & vbCrLf &
"Causes" & vbCrLf & vbCrLf &
"You can develop post-traumatic stress disorder when you go through, see or learn " &
"about an event involving actual or threatened death, serious injury or sexual " &
"violation." & vbCrLf & vbCrLf &
"Doctors aren't sure why some people get PTSD. As with most mental health problems, " &
"PTSD is probably caused by a complex mix of:" & vbCrLf &
"•Stressful experiences, including the amount and severity of trauma you've gone " &
"through in your life" & vbCrLf &
"•Inherited mental health risks, such as a family history of anxiety and " &
"depression" & vbCrLf &
"•Inherited features of your personality — often called your temperament" & vbCrLf &
"•The way your brain regulates the chemicals and hormones your body releases in " &
"response to stress" & vbCrLf & vbCrLf &
"Risk factors" & vbCrLf & vbCrLf &
"People of all ages can have post-traumatic stress disorder. However, some factors " &
"may make you more likely to develop PTSD after a traumatic event, such as:" & vbCrLf &
"•Experiencing intense or long-lasting trauma" & vbCrLf &
"•Having experienced other trauma earlier in life, such as childhood abuse" & vbCrLf &
"•Having a job that increases your risk of being exposed to traumatic events, such " &
"as military personnel and first responders" &
"•Having other mental health problems, such as anxiety or depression" & vbCrLf &
"•Having problems with substance misuse, such as excess drinking or drug use" & vbCrLf &
"•Lacking a good support system of family and friends" & vbCrLf &
"•Having blood relatives with mental health problems, including anxiety or " &
"depression" & vbCrLf & vbCrLf &
"Kinds of traumatic events" & vbCrLf & vbCrLf &
"The most common events leading to the development of PTSD include:" & vbCrLf &
"•Combat exposure" & vbCrLf &
"•Childhood physical abuse" & vbCrLf &
"•Sexual violence" & vbCrLf &
"•Physical assault" & vbCrLf &
"•Being threatened with a weapon" & vbCrLf &
"•An accident" & vbCrLf & vbCrLf &
"Many other traumatic events also can lead to PTSD, such as fire, natural " &
"disaster, mugging, robbery, plane crash, torture, kidnapping, life-threatening " &
"medical diagnosis, terrorist attack, and other extreme or life-threatening " &
"events." & vbCrLf & vbCrLf &
"Complications" & vbCrLf & vbCrLf &
"Post-traumatic stress disorder can disrupt your whole life ? your job, your " &
"relationships, your health and your enjoyment of everyday activities." & vbCrLf & vbCrLf &
"Having PTSD may also increase your risk of other mental health problems, such as:" & vbCrLf &
"•Depression and anxiety" & vbCrLf &
"•Issues with drugs or alcohol use" & vbCrLf &
"•Eating disorders" & vbCrLf &
"•Suicidal thoughts and actions" & vbCrLf & vbCrLf &
"Prevention" & vbCrLf & vbCrLf &
"After surviving a traumatic event, many people have PTSD-like symptoms at first, " &
"such as being unable to stop thinking about what's happened. Fear, anxiety, " &
"anger, depression, guilt — all are common reactions to trauma. However, the " &
"majority of people exposed to trauma do not develop long-term post-traumatic " &
"stress disorder." & vbCrLf & vbCrLf &
"Getting timely help and support may prevent normal stress reactions from getting " &
"worse and developing into PTSD. This may mean turning to family and friends who " &
"will listen and offer comfort. It may mean seeking out a mental health " &
"professional for a brief course of therapy. Some people may also find it helpful " &
"to turn to their faith community." & vbCrLf & vbCrLf &
"Support from others also may help prevent you from turning to unhealthy coping " &
"methods, such as misuse of alcohol or drugs." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, here after the second paragraph.
        gstrMentalDisorder(41) = "Postpartum Depression" & vbCrLf & vbCrLf & "The birth of a baby can trigger a jumble of powerful emotions, from " &
"excitement and joy to fear and anxiety. But it can also result in something " &
"you might not expect — depression." & vbCrLf & vbCrLf &
"Many new moms experience the 'postpartum baby blues' after childbirth, which " &
"commonly include mood swings, crying spells, anxiety and difficulty sleeping. " &
"Baby blues typically begin within the first two to three days after delivery, and " &
"may last for up to two weeks." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"But some new moms experience a more severe, long-lasting form of depression known " &
"as postpartum depression. Rarely, an extreme mood disorder called postpartum " &
"psychosis also may develop after childbirth." & vbCrLf & vbCrLf &
"Postpartum depression isn't a character flaw or a weakness. Sometimes it's simply " &
"a complication of giving birth. If you have postpartum depression, prompt " &
"treatment can help you manage your symptoms — and enjoy your baby." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of depression after childbirth vary, and they can range from " &
"mild to severe." & vbCrLf & vbCrLf &
"Postpartum baby blues symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of baby blues — which last only a few days to a week or two " &
"after your baby is born — may include:" & vbCrLf &
"•Mood swings" & vbCrLf &
"•Anxiety" & vbCrLf &
"•Sadness" & vbCrLf &
"•Irritability" & vbCrLf &
"•Feeling overwhelmed" & vbCrLf &
"•Crying" & vbCrLf &
"•Reduced concentration" & vbCrLf &
"•Appetite problems" & vbCrLf &
"•Trouble sleeping" & vbCrLf & vbCrLf &
"Postpartum depression symptoms" & vbCrLf & vbCrLf &
"Postpartum depression may be mistaken for baby blues at first — but the signs and " &
"symptoms are more intense and last longer, eventually interfering with your " &
"ability to care for your baby and handle other daily tasks. Symptoms usually " &
"develop within the first few weeks after giving birth, but may begin later — up to " &
"six months after birth." & vbCrLf & vbCrLf &
"Postpartum depression symptoms may include:" & vbCrLf &
"•Depressed mood or severe mood swings" & vbCrLf &
"•Excessive crying" & vbCrLf &
"•Difficulty bonding with your baby" & vbCrLf &
"•Withdrawing from family and friends" & vbCrLf &
"•Loss of appetite or eating much more than usual" & vbCrLf &
"•Inability to sleep (insomnia) or sleeping too much" & vbCrLf &
"•Overwhelming fatigue or loss of energy" & vbCrLf &
"•Reduced interest and pleasure in activities you used to enjoy" & vbCrLf &
"•Intense irritability and anger" & vbCrLf &
"•Fear that you're not a good mother" & vbCrLf &
"•Feelings of worthlessness, shame, guilt or inadequacy" & vbCrLf &
"•Diminished ability to think clearly, concentrate or make decisions" & vbCrLf &
"•Severe anxiety and panic attacks" & vbCrLf &
"•Thoughts of harming yourself or your baby" & vbCrLf &
"•Recurrent thoughts of death or suicide" & vbCrLf & vbCrLf &
"Untreated, postpartum depression may last for many months or longer." & vbCrLf & vbCrLf &
"Postpartum psychosis" & vbCrLf & vbCrLf &
"With postpartum psychosis — a rare condition that typically develops within the " &
"first week after delivery — the signs and symptoms are even more severe. Signs and " &
"symptoms may include:" & vbCrLf &
"•Confusion and disorientation" & vbCrLf &
"•Obsessive thoughts about your baby" & vbCrLf &
"•Hallucinations and delusions" & vbCrLf &
"•Sleep disturbances" & vbCrLf &
"•Paranoia" & vbCrLf &
"•Attempts to harm yourself or your baby" & vbCrLf & vbCrLf &
"Postpartum psychosis may lead to life-threatening thoughts or behaviors and " &
"requires immediate treatment." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the third paragraph.
        gstrMentalDisorder(42) = "Premenstrual Dysphoric Disorder" & vbCrLf & vbCrLf & "[Premenstrual Dysphoric Disorder is an extreme version of PMS.] A small number " &
"of women with premenstrual syndrome have disabling symptoms every month. This " &
"form of PMS is called premenstrual dysphoric disorder (PMDD)." & vbCrLf & vbCrLf &
"PMDD signs and symptoms include depression, mood swings, anger, anxiety, feeling " &
"overwhelmed, difficulty concentrating, irritability and tension." & vbCrLf & vbCrLf &
"Premenstrual syndrome (PMS) has a wide variety of signs and symptoms, including " &
"mood swings, tender breasts, food cravings, fatigue, irritability and depression. " &
"It's estimated that as many as 3 of every 4 menstruating women have experienced " &
"some form of premenstrual syndrome." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Symptoms tend to recur in a predictable pattern. But the physical and emotional " &
"you experience with premenstrual syndrome may vary from just slightly noticeable " &
"all the way to intense." & vbCrLf & vbCrLf &
"Still, you don't have to let these problems control your life. Treatments and " &
"lifestyle adjustments can help you reduce or manage the signs and symptoms of " &
"premenstrual syndrome." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"The list of potential signs and symptoms for premenstrual syndrome is long, but " &
"most women only experience a few of these problems." & vbCrLf & vbCrLf &
"Emotional and behavioral signs and symptoms" & vbCrLf &
"•Tension or anxiety" & vbCrLf &
"•Depressed mood" & vbCrLf &
"•Crying spells" & vbCrLf &
"•Mood swings and irritability or anger" & vbCrLf &
"•Appetite changes and food cravings" & vbCrLf &
"•Trouble falling asleep (insomnia)" & vbCrLf &
"•Social withdrawal" & vbCrLf &
"•Poor concentration" & vbCrLf &
"•Change in libido" & vbCrLf & vbCrLf &
"Physical signs and symptoms" & vbCrLf &
"•Joint or muscle pain" & vbCrLf &
"•Headache" & vbCrLf &
"•Fatigue" & vbCrLf &
"•Weight gain related to fluid retention" & vbCrLf &
"•Abdominal bloating" & vbCrLf &
"•Breast tenderness" & vbCrLf &
"•Acne flare-ups" & vbCrLf &
"•Constipation or diarrhea" & vbCrLf &
"•Alcohol intolerance" & vbCrLf & vbCrLf &
"For some, the physical pain and emotional stress are severe enough to affect " &
"their daily lives. Regardless of symptom severity, the signs and symptoms " &
"generally disappear within four days of the start of the menstrual period for " &
"most women." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Holds several sleep disorders under one title, each introduced by its own heading. The
        ' insomnia part is also in slot 27.
        gstrMentalDisorder(43) = "Primary Sleep Disorders" & vbCrLf & vbCrLf & "Sleep disorders are changes in the way that you sleep." & vbCrLf & vbCrLf &
"A sleep disorder can affect your overall health, safety and quality of life. Sleep " &
"deprivation can affect your ability to drive safely and increase your risk of " &
"other health problems." & vbCrLf & vbCrLf &
"Some of the signs and symptoms of sleep disorders include excessive daytime " &
"sleepiness, irregular breathing or increased movement during sleep, and " &
"difficulty falling asleep." & vbCrLf & vbCrLf &
"There are many different types of sleep disorders. They're often grouped into " &
"categories that explain why they happen or how they affect you. Sleep disorders " &
"can also be grouped according to behaviors, problems with your natural sleep-wake " &
"cycles, breathing problems, difficulty sleeping or how sleepy you feel during the " &
"day." & vbCrLf & vbCrLf &
"Some common types of sleep disorders include:" & vbCrLf &
"•Insomnia, in which you have difficulty falling asleep or staying asleep " &
"throughout the night." & vbCrLf &
"•Sleep apnea, in which you experience abnormal patterns in breathing while you " &
"are asleep. There are several types of sleep apnea." & vbCrLf &
"•Restless legs syndrome (RLS), a type of sleep movement disorder. Restless legs " &
"syndrome, also called Willis-Ekbom disease, causes an uncomfortable sensation an " &
"urge to move the legs while you try to fall asleep." & vbCrLf &
"•Narcolepsy, a condition characterized by extreme sleepiness during the day and " &
"falling asleep suddenly during the day." & vbCrLf & vbCrLf &
"InsomniaInsomnia is a common sleep disorder that can make it hard to fall asleep, " &
"hard to stay asleep, or cause you to wake up too early and not be able to get " &
"back to sleep. You may still feel tired when you wake up. Insomnia can sap not " &
"only your energy level and mood but also your health, work performance and " &
"quality of life." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"How much sleep is enough varies from person to person, but most adults need " &
"seven to eight hours a night." & vbCrLf & vbCrLf &
"At some point, many adults experience short-term (acute) insomnia, which lasts " &
"for days or weeks. It's usually the result of stress or a traumatic event. But " &
"some people have long-term (chronic) insomnia that lasts for a month or more. " &
"Insomnia may be the primary problem, or it may be associated with other medical " &
"conditions or medications." & vbCrLf & vbCrLf &
"You don't have to put up with sleepless nights. Simple changes in your daily " &
"habits can often help." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Insomnia symptoms may include:" & vbCrLf &
"•Difficulty falling asleep at night" & vbCrLf &
"•Waking up during the night" & vbCrLf &
"•Waking up too early" & vbCrLf &
"•Not feeling well-rested after a night's sleep" & vbCrLf &
"•Daytime tiredness or sleepiness" & vbCrLf &
"•Irritability, depression or anxiety" & vbCrLf &
"•Difficulty paying attention, focusing on tasks or remembering" & vbCrLf &
"•Increased errors or accidents" & vbCrLf &
"•Ongoing worries about sleep" & vbCrLf & vbCrLf &
"Sleep ApneaObstructive sleep apnea is a potentially serious sleep disorder. It " &
"causes breathing to repeatedly stop and start during sleep." & vbCrLf & vbCrLf &
"There are several types of sleep apnea, but the most common is obstructive sleep " &
"apnea. This type of apnea occurs when your throat muscles intermittently relax and " &
"block your airway during sleep. A noticeable sign of obstructive sleep apnea is " &
"snoring." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Treatments for obstructive sleep apnea are available. One treatment involves " &
"using a device that keep your airway open while you sleep. Another option is a " &
"mouthpiece to thrust your jaw forward during sleep. In more severe cases, surgery " &
"may be an option too." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of obstructive sleep apnea include:" & vbCrLf &
"•Excessive daytime sleepiness" & vbCrLf &
"•Loud snoring" & vbCrLf &
"•Observed episodes of breathing cessation during sleep" & vbCrLf &
"•Abrupt awakenings accompanied by gasping or choking" & vbCrLf &
"•Awakening with a dry mouth or sore throat" & vbCrLf &
"•Morning headache" & vbCrLf &
"•Difficulty concentrating during the day" & vbCrLf &
"•Experiencing mood changes, such as depression or irritability" & vbCrLf &
"•High blood pressure" & vbCrLf &
"•Nighttime sweating" & vbCrLf &
"•Decreased libido" & vbCrLf & vbCrLf &
"Restless Legs SyndromeRestless legs syndrome (RLS) is a condition that causes an " &
"uncontrollable urge to move your legs, usually because of an uncomfortable " &
"sensation. It typically happens in the evening or nighttime hours when you're " &
"sitting or lying down. Moving eases the unpleasant feeling temporarily." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Restless legs syndrome, now known as restless legs syndrome/Willis-Ekbom disease " &
"(RLS/WED), can begin at any age and generally worsens as you age. It can disrupt " &
"sleep, which interferes with daily activities." & vbCrLf & vbCrLf &
"Simple self-care steps and lifestyle changes may help you. Medications also help " &
"many people with restless legs syndrome." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"The chief symptom is an urge to move the legs. Common accompanying " &
"characteristics of RLS/WED include:" & vbCrLf &
"•Sensations that begin after rest. The sensation typically begins after you've " &
"been lying down or sitting for an extended time, such as in a car, airplane or " &
"movie theater." & vbCrLf &
"•Relief with movement. The sensation of RLS/WED lessens with movement, such as " &
"stretching, jiggling your legs, pacing or walking." & vbCrLf &
"•Worsening of symptoms in the evening. Symptoms occur mainly at night." & vbCrLf &
"•Nighttime leg twitching. RLS/WED may be associated with another, more common " &
"condition called periodic limb movement of sleep, which causes your legs to " &
"twitch and kick, possibly throughout the night, while you sleep." & vbCrLf & vbCrLf &
"People typically describe RLS/WED symptoms as abnormal, unpleasant sensations in " &
"their legs or feet. They usually happen on both sides of the body. Less commonly, " &
"the sensations affect the arms." & vbCrLf & vbCrLf &
"The sensations, which generally occur within the limb rather than on the skin, " &
"are described as:" & vbCrLf &
"•Crawling" & vbCrLf &
"•Creeping" & vbCrLf &
"•Pulling" & vbCrLf &
"•Throbbing" & vbCrLf &
"•Aching" & vbCrLf &
"•Itching" & vbCrLf &
"•Electric" & vbCrLf & vbCrLf &
"Sometimes the sensations are difficult to explain. Affected people usually don't " &
"describe the condition as a muscle cramp or numbness. They do, however, " &
"consistently describe the desire to move their legs." & vbCrLf & vbCrLf &
"It's common for symptoms to fluctuate in severity. Sometimes, symptoms disappear " &
"for periods of time, then come back." & vbCrLf & vbCrLf &
"NarcolepsyNarcolepsy is a chronic sleep disorder characterized by overwhelming " &
"daytime drowsiness and sudden attacks of sleep. People with narcolepsy often find " &
"it difficult to stay awake for long periods of time, regardless of the " &
"circumstances. Narcolepsy can cause serious disruptions in your daily routine." & vbCrLf & vbCrLf &
"Sometimes, narcolepsy can be accompanied by a sudden loss of muscle tone " &
"(cataplexy) that leads to weakness and loss of muscle control. Cataplexy is often " &
"triggered by a strong emotion, most commonly laughter." & vbCrLf & vbCrLf &
"Narcolepsy is a chronic condition for which there's no cure. However, medications " &
"and lifestyle changes can help you manage the symptoms. Support from others — " &
"family, friends, employer, teachers — can help you cope with narcolepsy." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"The symptoms of narcolepsy most commonly begin between the ages of 10 and 25. " &
"They may worsen for the first few years, and then continue for life. They " &
"include:" & vbCrLf & vbCrLf &
"•Excessive daytime sleepiness. People with narcolepsy fall asleep without " &
"warning, anywhere, anytime. For example, you may suddenly nod off while working " &
"or talking with friends. You may sleep for a few minutes or up to a half-hour " &
"before awakening and feeling refreshed, but eventually you fall asleep again." & vbCrLf & vbCrLf &
"You also may experience decreased alertness throughout the day. Excessive " &
"daytime sleepiness usually is the first symptom to appear and is often the most " &
"troublesome, making it difficult for you to concentrate and fully function." & vbCrLf & vbCrLf &
"•Sudden loss of muscle tone. This condition, called cataplexy (KAT-uh-plek-see), " &
"can cause a number of physical changes, from slurred speech to complete weakness " &
"of most muscles, and may last for a few seconds to a few minutes." & vbCrLf & vbCrLf &
"Cataplexy is uncontrollable and is triggered by intense emotions, usually " &
"positive ones such as laughter or excitement, but sometimes fear, surprise or " &
"anger. For example, your head may droop uncontrollably or your knees may suddenly " &
"buckle when you laugh." & vbCrLf & vbCrLf &
"Some people with narcolepsy experience only one or two episodes of cataplexy a " &
"year, while others have numerous episodes daily. Not everyone with narcolepsy " &
"experiences cataplexy." & vbCrLf & vbCrLf &
"•Sleep paralysis. People with narcolepsy often experience a temporary inability " &
"to move or speak while falling asleep or upon waking. These episodes are usually " &
"brief — lasting a few seconds or minutes — but can be frightening. You may be " &
"aware of the condition and have no difficulty recalling it afterward, even if you " &
"had no control over what was happening to you." & vbCrLf & vbCrLf &
"This sleep paralysis mimics the type of temporary paralysis that normally occurs " &
"during rapid eye movement (REM) sleep, the period of sleep during which most " &
"dreaming occurs. This temporary immobility during REM sleep may prevent your body " &
"from acting out dream activity." & vbCrLf & vbCrLf & "Not everyone with sleep paralysis has " &
"narcolepsy, however. Many people without narcolepsy experience some episodes of " &
"sleep paralysis, especially in young adulthood." & vbCrLf & vbCrLf &
"•Hallucinations. These hallucinations are called hypnagogic hallucinations if " &
"they happen as you fall asleep and hypnopompic hallucinations if they occur upon " &
"They may be particularly vivid and frightening because you may be semi-awake when " &
"you begin dreaming and you experience your dreams as reality." & vbCrLf & vbCrLf &
"Other characteristics" & vbCrLf & vbCrLf &
"People with narcolepsy may have other sleep disorders, such as obstructive sleep " &
"apnea, a condition in which breathing starts and stops throughout the night, " &
"restless legs syndrome and even insomnia. People with narcolepsy may also act out " &
"their dreams at night by flailing their arms or kicking and screaming." & vbCrLf & vbCrLf &
"Some episodes of sleep attacks are brief, lasting seconds. Some people with " &
"narcolepsy experience automatic behavior during these brief episodes. For example, " &
"you may fall asleep while performing a task you normally perform, such as writing, " &
"typing or driving, and you continue to function while asleep. When you awaken, " &
"you can't remember what you did, and you probably didn't do it well." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"There are many ways to help diagnose sleep disorders. Doctors can usually treat " &
"most sleep disorders effectively once they're correctly diagnosed." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the first paragraph.
        gstrMentalDisorder(44) = "Reactive Attachment Disorder" & vbCrLf & vbCrLf & "Reactive attachment disorder is a rare but serious condition in which an " &
"infant or young child doesn't establish healthy attachments with parents or " &
"caregivers. Reactive attachment disorder may develop if the child's basic needs " &
"for comfort, affection and nurturing aren't met and loving, caring, stable " &
"attachments with others are not established." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"With treatment, children with reactive attachment disorder may develop more " &
"stable and healthy relationships with caregivers and others. Treatments for " &
"reactive attachment disorder include psychological counseling, parent or caregiver " &
"counseling and education, learning positive child and caregiver interactions, and " &
"creating a stable, nurturing environment." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Reactive attachment disorder can start in infancy. There's little research on " &
"signs and symptoms of reactive attachment disorder beyond early childhood, and it " &
"remains uncertain whether it occurs in children older than 5 years." & vbCrLf & vbCrLf &
"Signs and symptoms may include:" & vbCrLf &
"•Unexplained withdrawal, fear, sadness or irritability" & vbCrLf &
"•Sad and listless appearance" & vbCrLf &
"•Not seeking comfort or showing no response when comfort is given" & vbCrLf &
"•Failure to smile" & vbCrLf &
"•Watching others closely but not engaging in social interaction" & vbCrLf &
"•Failing to ask for support or assistance" & vbCrLf &
"•Failure to reach out when picked up" & vbCrLf &
"•No interest in playing peekaboo or other interactive games" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Stage list items each end with vbCrLf, so every stage starts on its own line.
        gstrMentalDisorder(45) = "Retts Disorder" & vbCrLf & vbCrLf & "Rett syndrome is a rare genetic neurological and developmental disorder that " &
"affects the way the brain develops, causing a progressive inability to use " &
"muscles for eye and body movements and speech. It occurs almost exclusively in " &
"girls." & vbCrLf & vbCrLf &
"Most babies with Rett syndrome seem to develop normally at first, but after about " &
"6 months of age, they lose skills they previously had — such as the ability to " &
"crawl, walk, communicate or use their hands." & vbCrLf & vbCrLf &
"Over time, children with Rett syndrome have increasing problems with the use of " &
"muscles that control movement, coordination and communication. Rett syndrome " &
"can also cause seizures and intellectual disability." & vbCrLf & vbCrLf &
"Although there's no cure for Rett syndrome, potential treatments are being " &
"studied. Current treatment focuses on improving movement and communication and " &
"providing care and support for children and adults with Rett syndrome and their " &
"families." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Babies with Rett syndrome are generally born after a normal pregnancy and " &
"delivery. The age at which symptoms begin and their severity and associated " &
"disability varies widely among individuals. However, most babies with Rett " &
"syndrome seem to grow and behave normally for the first six months. After that, " &
"signs and symptoms start to appear." & vbCrLf & vbCrLf &
"The most pronounced changes generally occur at 12 to 18 months of age, suddenly, " &
"or over a period of weeks or months." & vbCrLf & vbCrLf &
"Rett syndrome signs and symptoms include:" & vbCrLf &
"•Slowed growth. Brain growth slows after birth. Smaller than normal head size " &
"(microcephaly) is usually the first sign that a child has Rett syndrome. As " &
"children get older, delayed growth in other parts of the body becomes evident." & vbCrLf &
"•Loss of normal movement and coordination. The first signs often include reduced " &
"hand control and a decreasing ability to crawl or walk normally. At first, this " &
"loss of abilities occurs rapidly and then it continues more gradually. Eventually " &
"become weak or may become rigid or spastic with abnormal movement and positioning." & vbCrLf &
"•Loss of communication abilities. Children with Rett syndrome typically begin to " &
"lose the ability to speak, to make eye contact and to communicate in other ways. " &
"They may become disinterested in other people, toys and their surroundings. Some " &
"children have rapid changes, such as a sudden loss of speech. Over time, most " &
"children gradually regain eye contact and develop nonverbal communication skills." & vbCrLf &
"•Abnormal hand movements. Children with Rett syndrome typically develop " &
"repetitive, purposeless hand movements that may differ for each person. Hand " &
"movements may include hand wringing, squeezing, clapping, tapping or rubbing." & vbCrLf &
"•Unusual eye movements. Children with Rett syndrome tend to have unusual eye " &
"movements, such as intense staring, blinking, crossed eyes or closing one eye at " &
"a time." & vbCrLf &
"•Breathing problems. These include breath-holding, abnormally rapid breathing " &
"(hyperventilation), forceful exhalation of air or saliva, and swallowing air. " &
"These problems tend to occur during waking hours, but not during sleep." & vbCrLf &
"•Agitation and irritability. Children with Rett syndrome become increasingly " &
"agitated and irritable as they get older. Periods of crying or screaming may " &
"begin suddenly, for no apparent reason, and last for hours." & vbCrLf &
"•Other abnormal behaviors. These may include, for example, sudden, odd facial " &
"expressions and long bouts of laughter, hand licking, and grasping of hair or " &
"clothing." & vbCrLf &
"•Cognitive disabilities. Loss of skills can be accompanied by a loss of " &
"intellectual functioning." & vbCrLf &
"•Seizures. Most people who have Rett syndrome experience seizures at some time " &
"during their lives." & vbCrLf &
"•Abnormal curvature of the spine (scoliosis). Scoliosis is common with Rett " &
"It typically begins between 8 and 11 years of age and increases with age. Surgery " &
"may be required if the curvature is severe." & vbCrLf &
"•Irregular heartbeat. This is a life-threatening problem for many children and " &
"adults with Rett syndrome and can result in sudden death." & vbCrLf &
"•Pain. Because of health problems, people with Rett syndrome may have an " &
"increased risk of pain. But communication problems may prevent others from " &
"recognizing pain issues. In one small study, one-fourth of the parents estimated " &
"that their daughters have more than a week of pain each month." & vbCrLf &
"•Other symptoms. A variety of other symptoms can occur, such as thin, fragile " &
"bones prone to factures; small hands and feet that are usually cold; problems " &
"with chewing and swallowing; and teeth grinding. Symptoms can vary greatly from " &
"child to child." & vbCrLf & vbCrLf &
"Stages of Rett syndrome" & vbCrLf & vbCrLf &
"Rett syndrome is commonly divided into four stages:" & vbCrLf &
"•Stage I: early onset. Signs and symptoms are subtle and easily overlooked during " &
"the first stage, which starts between 6 and 18 months of age and can last for a " &
"few months or a year. Babies in this stage may show less eye contact and start to " &
"lose interest in toys. They may also have delays in sitting or crawling." & vbCrLf &
"•Stage II: rapid destruction. Starting between 1 and 4 years of age, children " &
"lose the ability to perform skills they previously had. This loss can be rapid or " &
"more gradual, occurring over weeks or months. Symptoms of Rett syndrome occur, " &
"such slowed head growth, abnormal hand movements, hyperventilating, screaming or " &
"crying for no apparent reason, problems with movement and coordination, and a loss " &
"of social interaction and communication." & vbCrLf &
"•Stage III: plateau. The third stage usually begins between the ages of 2 and 10 " &
"years and can last for many years. Although problems with movement continue, " &
"behavior may have limited improvement, with less crying and irritability, and " &
"some improvement in hand use and communication. Seizures may begin in this stage " &
"and generally don't occur before the age of 2." & vbCrLf &
"•Stage IV: late motor deterioration. This stage usually begins after the age of " &
"10 and can last for years or decades. It's marked by reduced mobility, muscle " &
"weakness, joint contractures and scoliosis. Understanding, communication and hand " &
"skills generally remain stable or improve slightly, and seizures may occur less " &
"often." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' The first bullet list follows its lead-in line after two vbCrLf, leaving a blank line.
        ' The later symptom list follows its lead-in after only one vbCrLf, as most lists in this
        ' procedure do. Schizophrenia symptoms are described at slot 47, and the mood sides of
        ' this condition appear at slot 12 for bipolar disorder and slot 20 for depression, so
        ' shared terms may need matching there. The em dashes are ordinary characters inside the
        ' literals. The entry ends on the source line with no trailing line break.
        gstrMentalDisorder(46) = "Schizoaffective Disorder" & vbCrLf & vbCrLf & "Schizoaffective disorder is a mental disorder in which a person " &
"experiences a combination of schizophrenia symptoms, such as hallucinations or " &
"delusions, and mood disorder symptoms, such as depression or mania. The two " &
"types of disorder — both of which include some symptoms of schizophrenia — are:" & vbCrLf & vbCrLf &
"•Bipolar type, which includes episodes of mania and sometimes major depression" & vbCrLf &
"•Depressive type, which includes only major depressive episodes" & vbCrLf & vbCrLf &
"Schizoaffective disorder may run a unique course in each affected person, so it's " &
"not as well-understood or well-defined as other mental health conditions." & vbCrLf & vbCrLf &
"Untreated schizoaffective disorder may lead to problems functioning at work, " &
"school and in social situations, causing loneliness and trouble holding down a job " &
"or attending school. People with schizoaffective disorder may need assistance and " &
"support with daily functioning. Treatment can help manage symptoms and improve " &
"quality of life." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Schizoaffective disorder symptoms may vary from person to person. People with the " &
"condition experience psychotic symptoms, such as hallucinations or delusions, as " &
"well as symptoms of a mood disorder — either bipolar type (episodes of mania and " &
"sometimes depression) or depressive type (episodes of depression)." & vbCrLf & vbCrLf &
"The course of schizoaffective disorder usually features cycles of severe symptoms " &
"followed by periods of improvement with less severe symptoms." & vbCrLf & vbCrLf &
"Signs and symptoms of schizoaffective disorder depend on the type — bipolar or " &
"depressive type — and may include, among others:" & vbCrLf &
"•Delusions — having false, fixed beliefs, despite evidence to the contrary" & vbCrLf &
"•Hallucinations, such as hearing voices or seeing things that aren't there" & vbCrLf &
"•Symptoms of depression, such as feeling empty, sad or worthless" & vbCrLf &
"•Periods of manic mood or a sudden increase in energy with behavior that's out of " &
"character" & vbCrLf &
"•Impaired communication, such as only partially answering questions or giving " &
"answers that are completely unrelated" & vbCrLf &
"•Impaired occupational, academic and social functioning" & vbCrLf &
"•Problems with managing personal care, including cleanliness and physical " &
"appearance" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' One paragraph joins its two pieces with + instead of &. As at slot 1, this works only
        ' because both operands are strings.
        gstrMentalDisorder(47) = "Schizophrenia" & vbCrLf & vbCrLf & "Schizophrenia is a serious mental disorder in which people interpret reality " &
"abnormally. Schizophrenia may result in some combination of hallucinations, " &
"delusions, and extremely disordered thinking and behavior that impairs daily " &
"functioning, and can be disabling." & vbCrLf & vbCrLf &
"People with schizophrenia require lifelong treatment. Early treatment may help " &
"get symptoms under control before serious complications develop and may help " &
"improve the long-term outlook." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Schizophrenia involves a range of problems with thinking (cognition), behavior or " &
"emotions. Signs and symptoms may vary, but usually involve delusions, " &
"hallucinations or disorganized speech, and reflect an impaired ability to " &
"function. Symptoms may include:" & vbCrLf &
"•Delusions. These are false beliefs that are not based in reality. For example, " &
"you think that you're being harmed or harassed; certain gestures or comments are " &
"directed at you; you have exceptional ability or fame; another person is in love " &
"with you; or a major catastrophe is about to occur. Delusions occur in most people " &
"with schizophrenia." & vbCrLf &
"•Hallucinations. These usually involve seeing or hearing things that don't exist. " &
"Yet for the person with schizophrenia, they have the full force and impact of a " &
"normal experience. Hallucinations can be in any of the senses, but hearing voices " &
"is the most common hallucination." & vbCrLf &
"•Disorganized thinking (speech). Disorganized thinking is inferred from " &
"disorganized speech. Effective communication can be impaired, and answers to " &
"questions may be partially or completely unrelated. Rarely, speech may include " &
"putting together meaningless words that can't be understood, sometimes known as " &
"word salad." & vbCrLf &
"•Extremely disorganized or abnormal motor behavior. This may show in a number of " &
"ways, from childlike silliness to unpredictable agitation. Behavior isn't focused " &
"on a goal, so it's hard to do tasks. Behavior can include resistance to " &
"instructions, inappropriate or bizarre posture, a complete lack of response, or " &
"useless and excessive movement." & vbCrLf &
"•Negative symptoms. This refers to reduced or lack of ability to function " &
"normally. For example, the person may neglect personal hygiene or appear to lack " &
"emotion (doesn't make eye contact, doesn't change facial expressions or speaks in " &
"a monotone). Also, the person may have lose interest in everyday activities, " &
"socially withdraw or lack the ability to experience pleasure." & vbCrLf & vbCrLf &
"Symptoms can vary in type and severity over time, with periods of worsening and " +
"remission of symptoms. Some symptoms may always be present." & vbCrLf & vbCrLf &
"In men, schizophrenia symptoms typically start in the early to mid-20s. In women, " &
"symptoms typically begin in the late 20s. It's uncommon for children to be " &
"diagnosed with schizophrenia and rare for those older than age 45." & vbCrLf & vbCrLf &
"Symptoms in teenagers" & vbCrLf & vbCrLf &
"Schizophrenia symptoms in teenagers are similar to those in adults, but the " &
"condition may be more difficult to recognize. This may be in part because some of " &
"the early symptoms of schizophrenia in teenagers are common for typical " &
"development during teen years, such as:" & vbCrLf &
"•Withdrawal from friends and family" & vbCrLf &
"•A drop in performance at school" & vbCrLf &
"•Trouble sleeping" & vbCrLf &
"•Irritability or depressed mood" & vbCrLf &
"•Lack of motivation" & vbCrLf & vbCrLf &
"Compared with schizophrenia symptoms in adults, teens may be:" & vbCrLf &
"•Less likely to have delusions" & vbCrLf &
"•More likely to have visual hallucinations" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Holds both the schizoid and the schizotypal text, each with its own copy of the shared
        ' preamble noted at slot 10. No other slot has the schizotypal title.
        gstrMentalDisorder(48) = "Schizoid Personality Disorder" & vbCrLf & vbCrLf & "A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster A personality disorders are characterized by odd, eccentric thinking or " &
"behavior. They include paranoid personality disorder, schizoid disorder and " &
"schizotypal personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Lack of interest in social or personal relationships, preferring to be alone" & vbCrLf &
"•Limited range of emotional expression" & vbCrLf &
"•Inability to take pleasure in most activities" & vbCrLf &
"•Inability to pick up normal social cues" & vbCrLf &
"•Appearance of being cold or indifferent to others" & vbCrLf &
"•Little or no interest in having sex with another person" & vbCrLf & vbCrLf &
"Schizotypal Personality Disorder" & vbCrLf & vbCrLf &
"A personality disorder is a type of mental disorder in which you have a " &
"rigid and unhealthy pattern of thinking, functioning and behaving. A person with " &
"a personality disorder has trouble perceiving and relating to situations and " &
"people. This causes significant problems and limitations in relationships, social " &
"activities, work and school." & vbCrLf & vbCrLf &
"In some cases, you may not realize that you have a personality disorder because " &
"your way of thinking and behaving seems natural to you. And you may blame others " &
"for the challenges you face." & vbCrLf & vbCrLf &
"Personality disorders usually begin in the teenage years or early adulthood. There " &
"are many types of personality disorders. Some types may become less obvious " &
"throughout middle age." & vbCrLf & vbCrLf &
"Types of personality disorders are grouped into three clusters, based on similar " &
"characteristics and symptoms. Many people with one personality disorder also have " &
"signs and symptoms of at least one additional personality disorder. It's not " &
"necessary to exhibit all the signs and symptoms listed for a disorder to be " &
"diagnosed." & vbCrLf & vbCrLf &
"Cluster A personality disorders are characterized by odd, eccentric thinking or " &
"behavior. They include paranoid personality disorder, schizoid personality " &
"disorder and schizotypal personality disorder." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"•Peculiar dress, thinking, beliefs, speech or behavior" & vbCrLf &
"•Odd perceptual experiences, such as hearing a voice whisper your name" & vbCrLf &
"•Flat emotions or inappropriate emotional responses" & vbCrLf &
"•Social anxiety and a lack of or discomfort with close relationships" & vbCrLf &
"•Indifferent, inappropriate or suspicious response to others" & vbCrLf &
"•'Magical thinking' — believing you can influence people and events with your " &
"thoughts" & vbCrLf &
"•Belief that certain casual incidents or events have hidden messages meant only " &
"for you" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the first paragraph.
        gstrMentalDisorder(49) = "Seasonal Affective Disorder" & vbCrLf & vbCrLf & "Seasonal affective disorder (SAD) is a type of depression that's related to " &
"changes in seasons — SAD begins and ends at about the same times every year. If " &
"you're like most people with SAD, your symptoms start in the fall and continue " &
"into the winter months, sapping your energy and making you feel moody. Less often, " &
"SAD causes depression in the spring or early summer." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Treatment for SAD may include light therapy (phototherapy), medications and " &
"psychotherapy." & vbCrLf & vbCrLf &
"Don't brush off that yearly feeling as simply a case of the 'winter blues' or a " &
"seasonal funk that you have to tough out on your own. Take steps to keep your " &
"mood and motivation steady throughout the year." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"In most cases, seasonal affective disorder symptoms appear during late fall or " &
"early winter and go away during the sunnier days of spring and summer. Less " &
"commonly, people with the opposite pattern have symptoms that begin in spring or " &
"summer. In either case, symptoms may start out mild and become more severe as the " &
"season progresses." & vbCrLf & vbCrLf &
"Signs and symptoms of SAD may include:" & vbCrLf &
"•Feeling depressed most of the day, nearly every day" & vbCrLf &
"•Losing interest in activities you once enjoyed" & vbCrLf &
"•Having low energy" & vbCrLf &
"•Having problems with sleeping" & vbCrLf &
"•Experiencing changes in your appetite or weight" & vbCrLf &
"•Feeling sluggish or agitated" & vbCrLf &
"•Having difficulty concentrating" & vbCrLf &
"•Feeling hopeless, worthless or guilty" & vbCrLf &
"•Having frequent thoughts of death or suicide" & vbCrLf & vbCrLf &
"Fall and winter SAD" & vbCrLf & vbCrLf &
"Symptoms specific to winter-onset SAD, sometimes called winter depression, may " &
"include:" & vbCrLf &
"•Oversleeping" & vbCrLf &
"•Appetite changes, especially a craving for foods high in carbohydrates" & vbCrLf &
"•Weight gain" & vbCrLf &
"•Tiredness or low energy" & vbCrLf & vbCrLf &
"Spring and summer SAD" & vbCrLf & vbCrLf &
"Symptoms specific to summer-onset seasonal affective disorder, sometimes called " &
"summer depression, may include:" & vbCrLf &
"•Trouble sleeping (insomnia)" & vbCrLf &
"•Poor appetite" & vbCrLf &
"•Weight loss" & vbCrLf &
"•Agitation or anxiety" & vbCrLf & vbCrLf &
"Seasonal changes in bipolar disorder" & vbCrLf & vbCrLf &
"In some people with bipolar disorder, spring and summer can bring on symptoms of " &
"mania or a less intense form of mania (hypomania), and fall and winter can be a " &
"time of depression." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' The first three paragraphs on anxiety disorders are repeated in slot 51. An edit there
        ' has to be made in both slots.
        gstrMentalDisorder(50) = "Selective Mutism" & vbCrLf & vbCrLf & "Experiencing occasional anxiety is a normal part of life. However, people with " &
"anxiety disorders frequently have intense, excessive and persistent worry and " &
"fear about everyday situations. Often, anxiety disorders involve repeated " &
"episodes of sudden feelings of intense anxiety and fear or terror that reach a " &
"peak within minutes (panic attacks)." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"These feelings of anxiety and panic interfere with daily activities, are " &
"difficult to control, are out of proportion to the actual danger and can last a " &
"long time. You may avoid places or situations to prevent these feelings. Symptoms " &
"may start during childhood or the teen years and continue into adulthood." & vbCrLf & vbCrLf &
"Examples of anxiety disorders include generalized anxiety disorder, social anxiety " &
"disorder (social phobia), specific phobias and separation anxiety disorder. You " &
"can have more than one anxiety disorder. Sometimes anxiety results from a medical " &
"condition that needs treatment." & vbCrLf & vbCrLf &
"Whatever form of anxiety you have, treatment can help." & vbCrLf & vbCrLf &
"Selective mutism is a consistent failure of children to speak in certain " &
"situations, such as school, even when they can speak in other situations, such as " &
"at home with close family members. This can interfere with school, work and social " &
"functioning." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Shares its opening paragraphs with slot 50.
        gstrMentalDisorder(51) = "Separation Anxiety Disorder" & vbCrLf & vbCrLf & "Experiencing occasional anxiety is a normal part of life. However, people with " &
"anxiety disorders frequently have intense, excessive and persistent worry and " &
"about everyday situations. Often, anxiety disorders involve repeated " &
"episodes of sudden feelings of intense anxiety and fear or terror that reach a " &
"peak within minutes (panic attacks)." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"These feelings of anxiety and panic interfere with daily activities, are " &
"difficult to control, are out of proportion to the actual danger and can last a " &
"long time. may avoid places or situations to prevent these feelings. Symptoms may " &
"start during childhood or the teen years and continue into adulthood." & vbCrLf & vbCrLf &
"Examples of anxiety disorders include generalized anxiety disorder, social anxiety " &
"disorder (social phobia), specific phobias and separation anxiety disorder. You " &
"can have more than one anxiety disorder. Sometimes anxiety results from a medical " &
"condition that needs treatment." & vbCrLf & vbCrLf &
"Whatever form of anxiety you have, treatment can help." & vbCrLf & vbCrLf &
"Separation anxiety disorder is a childhood disorder characterized by anxiety " &
"that's excessive for the child's developmental level and related to separation " &
"from parents or others who have parental roles." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the first paragraph.
        gstrMentalDisorder(52) = "Sexual Addiction" & vbCrLf & vbCrLf & "Compulsive sexual behavior is sometimes called hypersexuality, hypersexuality " &
"disorder or sexual addiction. It's an excessive preoccupation with sexual " &
"fantasies, urges or behaviors that is difficult to control, causes you distress, " &
"or negatively affects your health, job, relationships or other parts of your " &
"life." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Compulsive sexual behavior may involve a variety of commonly enjoyable sexual " &
"experiences. Examples include masturbation, cybersex, multiple sexual partners, " &
"use of pornography or paying for sex. When these sexual behaviors become a major " &
"focus in your life, are difficult to control, and are disruptive or harmful to " &
"you or others, they may be considered compulsive sexual behavior." & vbCrLf & vbCrLf &
"No matter what it's called or the exact nature of the behavior, untreated " &
"compulsive sexual behavior can damage your self-esteem, relationships, career, " &
"health and other people. But with treatment and self-help, you can learn to " &
"manage compulsive sexual behavior." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Some indications that you may be struggling with compulsive sexual behavior " &
"include:" & vbCrLf &
"•You have recurrent and intense sexual fantasies, urges and behaviors that take " &
"up a lot of your time and feel as if they're beyond your control." & vbCrLf &
"•You feel driven to do certain sexual behaviors, feel a release of the tension " &
"afterward, but also feel guilt or remorse." & vbCrLf &
"•You've tried unsuccessfully to reduce or control your sexual fantasies, urges or " &
"behavior." & vbCrLf &
"•You use compulsive sexual behavior as an escape from other problems, such as " &
"loneliness, depression, anxiety or stress." & vbCrLf &
"•You continue to engage in sexual behaviors that have serious consequences, such " &
"as the potential for getting or giving someone else a sexually transmitted " &
"infection, the loss of important relationships, trouble at work, financial strain, " &
"or legal problems." & vbCrLf &
"•You have trouble establishing and maintaining healthy and stable relationships." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the first paragraph.
        gstrMentalDisorder(53) = "Sleep Terror Disorder" & vbCrLf & vbCrLf & "Sleep terrors are episodes of screaming, intense fear and flailing while " &
"still asleep. Also known as night terrors, sleep terrors often are paired with " &
"sleepwalking. Like sleepwalking, sleep terrors are considered a parasomnia — an " &
"undesired occurrence during sleep. A sleep terror episode usually lasts from " &
"seconds to a few minutes, but episodes may last longer." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Sleep terrors affect almost 40 percent of children and a much smaller percentage " &
"of adults. However frightening, sleep terrors aren't usually a cause for concern. " &
"Most children outgrow sleep terrors by their teenage years." & vbCrLf & vbCrLf &
"Sleep terrors may require treatment if they cause problems getting enough sleep " &
"or they pose a safety risk." & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Sleep terrors differ from nightmares. The dreamer of a nightmare wakes up from " &
"the dream and may remember details, but a person who has a sleep terror episode " &
"remains asleep. Children usually don't remember anything about their sleep " &
"terrors in the morning. Adults may recall a dream fragment they had during the " &
"sleep terrors." & vbCrLf & vbCrLf &
"Sleep terrors generally occur in the first third to first half of the night, and " &
"rarely during naps. A sleep terror may lead to sleepwalking." & vbCrLf & vbCrLf & "During a sleep terror episode, a person may:" & vbCrLf &
"•Begin with a frightening scream or shout" & vbCrLf &
"•Sit up in bed and appear frightened" & vbCrLf &
"•Stare wide-eyed" & vbCrLf &
"•Sweat, breathe heavily, and have a racing pulse, flushed face and dilated pupils" & vbCrLf &
"•Kick and thrash" & vbCrLf &
"•Be hard to awaken, and be confused if awakened" & vbCrLf &
"•Be inconsolable" & vbCrLf &
"•Have no or little memory of the event the next morning" & vbCrLf &
"•Possibly, get out of bed and run around the house or have aggressive behavior if " &
"blocked or restrained" & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Same run of four vbCrLf as in slot 38, after the first paragraph.
        gstrMentalDisorder(54) = "Social Anxiety Disorder" & vbCrLf & vbCrLf & "It's normal to feel nervous in some social situations. For example, going on " &
"a date or giving a presentation may cause that feeling of butterflies in your " &
"stomach. But in social anxiety disorder, also called social phobia, everyday " &
"interactions cause significant anxiety, fear, self-consciousness and " &
"embarrassment because you fear being scrutinized or judged by others." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"In social anxiety disorder, fear and anxiety lead to avoidance that can disrupt " &
"your life. Severe stress can affect your daily routine, work, school or other " &
"activities." & vbCrLf & vbCrLf &
"Social anxiety disorder is a chronic mental health condition, but learning coping " &
"skills in psychotherapy and taking medications can help you gain confidence and " &
"improve your ability to interact with others." & vbCrLf & vbCrLf &
"Social anxiety disorder care at Mayo Clinic" & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Feelings of shyness or discomfort in certain situations aren't necessarily signs " &
"of social anxiety disorder, particularly in children. Comfort levels in social " &
"situations vary, depending on personality traits and life experiences. Some people " &
"are naturally reserved and others are more outgoing." & vbCrLf & vbCrLf &
"In contrast to everyday nervousness, social anxiety disorder includes fear, " &
"anxiety and avoidance that interfere with daily routine, work, school or other " &
"activities. Social anxiety disorder typically begins in the early to mid-teens, " &
"though it can sometimes start in younger children or in adults." & vbCrLf & vbCrLf &
"Emotional and behavioral symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of social anxiety disorder can include persistent:" & vbCrLf &
"•Fear of situations in which you may be judged" & vbCrLf &
"•Worrying about embarrassing or humiliating yourself" & vbCrLf &
"•Intense fear of interacting or talking with strangers" & vbCrLf &
"•Fear that others will notice that you look anxious" & vbCrLf &
"•Fear of physical symptoms that may cause you embarrassment, such as " &
"blushing, sweating, trembling or having a shaky voice" & vbCrLf &
"•Avoiding doing things or speaking to people out of fear of embarrassment" & vbCrLf &
"•Avoiding situations where you might be the center of attention" & vbCrLf &
"•Having anxiety in anticipation of a feared activity or event" & vbCrLf &
"•Enduring a social situation with intense fear or anxiety" & vbCrLf &
"•Spending time after a social situation analyzing your performance and " &
"identifying flaws in your interactions" & vbCrLf &
"•Expecting the worst possible consequences from a negative experience during a " &
"social situation" & vbCrLf & vbCrLf &
"For children, anxiety about interacting with adults or peers may be shown by " &
"crying, having temper tantrums, clinging to parents or refusing to speak in social " &
"situations." & vbCrLf & vbCrLf &
"Performance type of social anxiety disorder is when you experience intense fear " &
"and anxiety only during speaking or performing in public, but not in other types " &
"of social situations." & vbCrLf & vbCrLf &
"Physical symptoms" & vbCrLf & vbCrLf &
"Physical signs and symptoms can sometimes accompany social anxiety disorder and " &
"may include:" & vbCrLf &
"•Blushing" & vbCrLf &
"•Fast heartbeat" & vbCrLf &
"•Trembling" & vbCrLf &
"•Sweating" & vbCrLf &
"•Upset stomach or nausea" & vbCrLf &
"•Trouble catching your breath" & vbCrLf &
"•Dizziness or lightheadedness" & vbCrLf &
"•Feeling that your mind has gone blank" & vbCrLf &
"•Muscle tension" & vbCrLf & vbCrLf &
"Avoiding common social situations" & vbCrLf & vbCrLf &
"Common, everyday experiences that may be hard to endure when you have social " &
"anxiety disorder include, for example:" & vbCrLf &
"•Interacting with unfamiliar people or strangers" & vbCrLf &
"•Attending parties or social gatherings" & vbCrLf &
"•Going to work or school" & vbCrLf &
"•Starting conversations" & vbCrLf &
"•Making eye contact" & vbCrLf &
"•Dating" & vbCrLf &
"•Entering a room in which people are already seated" & vbCrLf &
"•Returning items to a store" & vbCrLf &
"•Eating in front of others" & vbCrLf &
"•Using a public restroom" & vbCrLf & vbCrLf &
"Social anxiety disorder symptoms can change over time. They may flare up if " &
"you're facing a lot of stress or demands. Although avoiding situations that " &
"produce anxiety may make you feel better in the short term, your anxiety is " &
"likely to continue over the long term if you don't get treatment." & vbCrLf & vbCrLf &
"https://www.mayoclinic.org/diseases-conditions/"

        ' Eight vbCrLf before the Symptoms heading leave seven blank lines; four elsewhere leave
        ' three.
        gstrMentalDisorder(55) = "Trichotillomania" & vbCrLf & vbCrLf & "Trichotillomania (trik-o-til-o-MAY-nee-uh), also called hair-pulling " &
"disorder, is a mental disorder that involves recurrent, irresistible urges to " &
"pull out hair from your scalp, eyebrows or other areas of your body, despite " &
"trying to stop." & vbCrLf & vbCrLf &
"Hair pulling from the scalp often leaves patchy bald spots, which causes " &
"significant distress and can interfere with social or work functioning. People " &
"with trichotillomania may go to great lengths to disguise the loss of hair." & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"For some people, trichotillomania may be mild and generally manageable. For " &
"others, the compulsive urge to pull hair is overwhelming. Some treatment options " &
"have helped many people reduce their hair pulling or stop entirely." & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
"Symptoms" & vbCrLf & vbCrLf &
"Signs and symptoms of trichotillomania often include:" & vbCrLf &
"•Repeatedly pulling your hair out, typically from your scalp, eyebrows or " &
"eyelashes, but sometimes from other body areas, and sites may vary over time" & vbCrLf &
"•An increasing sense of tension before pulling, or when you try to resist " &
"pulling" & vbCrLf &
"•A sense of pleasure or relief after the hair is pulled" & vbCrLf &
"•Noticeable hair loss, such as shortened hair or thinned or bald areas on the " &
"scalp or other areas of your body, including sparse or missing eyelashes or " &
"eyebrows" & vbCrLf &
"•Preference for specific types of hair, rituals that accompany hair pulling or " &
"patterns of hair pulling" & vbCrLf &
"•Biting, chewing or eating pulled-out hair" & vbCrLf &
"•Playing with pulled-out hair or rubbing it across your lips or face" & vbCrLf &
"•Repeatedly trying to stop pulling out your hair or trying to do it less often " &
"without success" & vbCrLf &
"•Significant distress or problems at work, school or in social situations " &
"related to pulling out your hair" & vbCrLf & vbCrLf &
"Many people who have trichotillomania also pick their skin, bite their nails or " &
"chew their lips. Sometimes pulling hairs from pets or dolls or from materials, " &
"such as clothes or blankets, may be a sign. Most people with trichotillomania " &
"pull hair in private and generally try to hide the disorder from others." & vbCrLf & vbCrLf &
"For people with trichotillomania, hair pulling can be:" +
"•Focused. Some people pull their hair intentionally to relieve tension distress " +
"— for example, pulling hair out to get relief from the overwhelming urge to pull " +
"hair. Some people may develop elaborate rituals for pulling hair, such as finding " &
"just the right hair or biting pulled hairs.•Automatic. Some people pull their hair without even realizing they're doing it, such as " +
"when they're bored, reading or watching TV." & vbCrLf & vbCrLf & "The same person may do " +
"both focused and automatic hair pulling, depending on the situation and mood. " +
"Certain positions or rituals may trigger hair pulling, such as resting your head " +
"on your hand or brushing your hair." & vbCrLf & vbCrLf &
"Trichotillomania can be related to emotions:•Negative emotions. For many people with trichotillomania, hair pulling is a way of dealing " +
"with negative or uncomfortable feelings, such as stress, anxiety, tension, " +
"boredom, loneliness, fatigue or frustration.•Positive feelings. People with trichotillomania often find that pulling out hair feels " +
"satisfying and provides a measure of relief. As a result, they continue to pull " +
"their hair to maintain these positive feelings." & vbCrLf & vbCrLf & "Trichotillomania is a " +
"long-term (chronic) disorder. Without treatment, symptoms can vary in severity " +
"over time. For example, the hormonal changes of menstruation can worsen symptoms " +
"in women. For some people, if not treated, symptoms can come and go for weeks, " +
"months or years at a time. Rarely, hair pulling ends within a few years of " +
"starting." + vbCrLf + vbCrLf +
"https://www.mayoclinic.org/diseases-conditions/" + vbCrLf + vbCrLf

    End Sub
End Class
