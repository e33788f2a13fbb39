''' <summary>
''' Holds fixed phrase lists, grouped by category, that other code can test page text or host names
''' against: parking-service hosts and brand names, words typical of parked landing pages, forum
''' vocabulary, and three graded lists of abusive, profane and adult wording. The module has no
''' methods, so it only supplies data, and whoever reads these arrays decides how a match is made
''' and what a hit means. A Module's members are shared, so each array exists once per application.
''' The fields are Public and not ReadOnly, so any code can replace an array or change an element,
''' and every reader sees the change.
''' </summary>
Module Word_Classes

    Public DomainParkingHosts() As String = _
            {
            "godaddy.com", _
            "netster.com", _
            "ndparking.com", _
            "namedrive.com", _
            "domainsearchbar.com", _
            "domainsponsor.com", _
            "linkz.com"}


    ''' <summary>
    ''' Brand names appear in both spaced and joined forms, such as "Go Daddy" and "GoDaddy", so
    ''' page text with either spelling can match without the caller normalising spaces.
    ''' </summary>
    Public DomainParkingNames() As String = _
            {"Name Drive", _
            "Go Daddy", _
            "NameDrive", _
            "GoDaddy", _
            "Parked Domain", _
            "Domain Sponsor"}


    ''' <summary>
    ''' Single words sit beside longer phrases that contain them, such as "Thread" inside "Post New
    ''' Thread". A page with the longer phrase therefore also matches the shorter entry, and a
    ''' caller counting hits may count one occurrence more than once.
    ''' </summary>
    Public ForumKeywords() As String = _
        {"Forum", "Login", "Username", "Password", _
            "Remember Me", "Forgot Your Password", "Log In", "Register", _
            "Join Now", "Chatroom", "Thread", "Threads", "Post", _
            "Members", "Forum Index", "Post New Thread", "Post New", "Post Message", _
            "Start Thread", "Start New Thread", "View Thread", "Thread History", "New Thread", _
            "Search"}


    '  Parked domain array
    Public ParkedDomainKeywords() As String = _
          {"Finance", _
          "Health", _
          "Entertainment", _
          "Gambling", _
          "Home", _
          "Business", _
          "Electronics", _
          "Internet", _
          "Computers", _
          "Travel", _
          "Education", _
          "Legal", _
          "Gifts", _
          "Flowers", _
          "Insurance", _
          "Jobs", _
          "Homes", _
          "Diet", _
          "Shopping", _
          "Music", _
          "Dating", _
          "Categories", _
          "Web Hosting", _
          "Software", _
          "Computer Games", _
          "Sports", _
          "Books", _
          "Viagra", _
          "Weight Loss", _
          "DVDs", _
          "Music Downloads", _
          "Cheap Flights", _
          "Loans", _
          "Fitness", _
          "Refinancing", _
          "Insurance", _
          "Hotels", _
          "Investments", _
          "Credit", _
          "Debt", _
          "Car Rental", _
          "Cars", _
          "Bargains", _
          "Apparel", _
          "Digital Cameras", _
          "TV", _
          "Laptops", _
          "Mobile Phones", _
          "Computers", _
          "MP3 Players", _
          "Travel Jobs", _
          "High Yield Investments", _
          "Visa Card", _
          "Banking", _
          "Forex Investments", _
          "Games", _
          "Females", _
          "Work From Home", _
          "Employment", _
          "Cell Phone Battery", _
          "Peoplesearch", _
          "People Find", _
          "Auc", _
          "meds", _
          "medications", _
          "Sbc", _
          "Find Something", _
          "Bad Credit Fix", _
          "Business Franchises", _
          "Business Programs", _
          "Financial Consolidation", _
          "Credit Repair", _
          "Bankruptcy", _
          "Mortgage Loans", _
          "Payday Loan", _
          "Credit Reports", _
          "Debt Solutions", _
          "Cosmetic Surgery", _
          "Depression Treatment", _
          "Eating Disorder Treatment", _
          "DVD Duplication", _
          "Gambling", _
          "Online Casinos", _
          "Sports Betting", _
          "Blackjack", _
          "Texas Holdem", _
          "Las Vegas Travel", _
          "Home Refinancing", _
          "Air Purifiers", _
          "Home Loans", _
          "Home Buying", _
          "Business Incorporation", _
          "Business Forms", _
          "Business Credit Cards", _
          "Small Business", _
          "Business Opportunity", _
          "Affiliate Programs", _
          "Computer Security", _
          "Computer Training", _
          "Family Vacations", _
          "Online School", _
          "Tutoring", _
          "Colleges", _
          "Adult Education", _
          "Related Searches", _
          "Cars", _
          "Music", _
          "Diet", _
          "Travel", _
          "Hotels", _
          "Airfares", _
          "Stocks", _
          "Why Am I Seeing This Website", _
          "Classic Car For Sale", _
          "Antique Car", _
          "Classic Muscle Car", _
          "ABC", _
          "Alphabet", _
          "Number", _
          "The Phonics Game", _
          "Reading Skill", _
          "Phonics Lesson", _
          "Reading Aid", _
          "Reading Tutoring", _
          "Social Event Services", _
          "Museums", _
          "Astrology", _
          "Dating", _
          "Web Sites", _
          "Radio", _
          "Parks and Recreation Centers", _
          "Las Vegas", _
          "General Insurance", _
          "Insurance Medical", _
          "Real Estate", _
          "Auto Insurance", _
          "HEALTH INSURANCE", _
          "CAR INSURANCE", _
          "HOME INSURANCE", _
          "INSURANCE COMPANY", _
          "INSURANCE PLAN", _
          "LIFE INSURANCE", _
          "Florist", _
          "Loan", _
          "Airport", _
          "Business opportunities", _
          "schools", _
          "grants", _
          "OPPORTUNITIES", _
          "Marketing", _
          "HOME BASED", _
          "B TO B MARKETING", _
          "START A BUSINESS", _
          "BUSINESS SCHOOLS", _
          "HOME BASED BUSINESS", _
          "BUSINESS TO BUSINESS", _
          "BUSINESS GRANTS", _
          "BUSINESS SOFTWARE"}


    ''' <summary>
    ''' Some entries carry leading or trailing spaces, such as " git " and " tits". The spaces are
    ''' part of the string, so a substring test only hits where the word is bordered by spaces in
    ''' the searched text. For example, " git " does not occur inside "digital", while "git" would.
    ''' Entries mix lower case with all capitals ("STFU"), so results depend on whether the
    ''' comparison ignores case.
    ''' </summary>
    Public OffensiveWords() As String = _
            {"boobs", "dicks", "horny", "wank", "wanks", "wanking", "wanked", _
             "bitch", "bitches", "bitching", "boner", "hot chicks", _
             "dickwad", "prozzie", " homo ", "lesbo", " tard ", "fucktard", _
             "dickhead", "prick", "moron", "morons", "pricks", "dickheads", _
             "spick", "spik", "spics", "towel head", "nigger", "niggers", _
              "kike", "kikes", " homos ", "homo's", "chink", "chinks", _
             "dweeb", "shithead", "shit head", "shit heads", "shitheads", _
             "prossie", "prossies", "prozzies", "fucktards", "dipshit", _
             "dipshits", "dipshits", "bonehead", "boneheads", "bone head", _
             "dumb ass", "bone heads", "dumb asses", "asshole", "assholes", _
              " tits", "titties", "spicks", "spiks", "idiots", "moronic", _
             "niga", "nigas", "niga's", "arsehole", "arseholes", _
             " paki", "whitey", "puneta", "pissing", "pisses", "fucking hell", _
             " twat", "bugger", "sodding", "crap", "crappy", "crapped", _
             "crapping", "screw you", "screw them", "bugger that", _
             "bugger them", "bugger this", "screw this", "bollocks", _
             " git ", "ass bandit", "shirtlifter", "bullshit", "bullshitting", _
             "bullshitter", "bullshitted", "bullshits", "bull shit", "shitless", _
             "piss", "pissed", "goddamn", "goddamned", "tossers", _
              "screw him", "screw her", "screwed him", "screwed her", _
             "screwed them", "screw it all", "STFU", "twerp"}

    ''' <summary>
    ''' This is a separate array from the list above, so code that reads both can treat the two
    ''' groups differently. "fok " has only a trailing space, so it matches only when a space
    ''' follows. That is why "fokken" needs its own entry, since "fok " is not a substring of it.
    ''' </summary>
    Public ProfanityWords() As String = _
        {"fuck", "fucker", "fuckers", "fucking", "cunt", "cunts", _
        "fok ", "fokken", " shit", "shitting", " shits", _
        "eat shit", "eats shit", "suck dick", "eat dick", _
        "fuck you", "fuck them", "motherfucker", "shag", "shagging", _
        "shags", "shagged", "slut", "sluts", "whore", "whores", "whoring", _
        "blowjob", "blowjobs", "fudgepacker", "fudgepackers", "fudge packer", _
        "faggot", "faggots", "twatface", "motherfucking", "motherfuckers", _
        "cocksucker", "cocksucking", "cocksuckers", "dumbfuck", "dumbfucks", _
        "cunting", "shagger", "shaggers", "cock sucker", "cock suckers", _
        "cocksucking", "cock sucking"}


    ''' <summary>
    ''' Several entries also appear in the earlier lists. "fucking" and "shag" are in ProfanityWords
    ''' too, and "boobs" and "wank" are in OffensiveWords, so one word on a page can count toward
    ''' more than one category. Spacing again sets the match boundaries: " cum " needs a space on
    ''' both sides, while " cums" needs only the leading one, so a following comma or full stop
    ''' still matches.
    ''' </summary>
    Public AdultContentWords() As String = _
        {" tits ", "pussy", " cum ", " cums", " jiz ", "jizzed", _
        "titfuck", "titfucks", "titfucking", "hot teens", "pussies", _
        "fisting", "titties", "big boobs", "big cock", "big cocks", _
        "wet babes", "horny bitches", "horny babes", "hand job", _
        "fuck him", "fuck her", "fucking", "fucked", "shag", "shagging", _
        " shags", "shagged", "punani", "muff", " titty ", "titties", _
        "dicks", "boobs", "wank", "big tits", " tits ", "natural tits", _
        "AdultFriendFinder", "hot babes", "hot models", _
        "big natural", "big round ass", "hot sex"}


End Module
