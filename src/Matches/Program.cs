/*
 * Runs a console matches game where the user and the computer take turns removing one to three of
 * InitialCount matches until none remain. Run keeps the game state in the shared static fields
 * Count, Num and Player. Main must call InitModule before Run so the runtime library is configured
 * first, and it finalizes the library last.
 */
using System;

using PABCSystem;
using PABCExtensions;

namespace Matches
{
    public class Program
    {
        
        public const int InitialCount = 15;
        
        /// <summary>
        /// Matches still on the table; Run sets it to InitialCount and lowers it by each move until
        /// it reaches zero.
        /// </summary>
        public static int Count;
        
        public static int Num;
        
        /// <summary>
        /// 1 means the user moves, 2 means the computer moves.
        /// </summary>
        public static int Player;
        
        public static bool ModuleInitialized = false;
        
        public static void Main()
        {
            InitModule();
            InitUnits();
            Run();
            PABCSystem.PABCSystem.__FinalizeModule__();
        }
        
        public static void StaticInit()
        {
        }
        
        public static void Run()
        {
            
            Player = 1;
            Count = InitialCount;
            do
            {
                if (Player == 1)
                {
                    bool validInput;
                    do
                    {
                        PABCSystem.PABCSystem.Write("Ваш ход. На столе ", Count, " спичек. ");
                        PABCSystem.PABCSystem.Write("Сколько спичек Вы берете? ");
                        PABCSystem.PABCSystem.Read(ref Num);
                        PABCSystem.PABCSystem.Readln();
                        // Example: with Count 2, an entry of 3 fails the last check and the prompt
                        // repeats.
                        validInput = Num >= 1 && Num <= 3 && Num <= Count;
                        if (!validInput) PABCSystem.PABCSystem.Writeln("Неверно! Повторите ввод!");
                    } while (!validInput);
                    
                    
                }else
                {
                    Num = PABCSystem.PABCSystem.Random(1, 3);
                    // Example: with Count 2 and a random 3, the computer takes 2, so Count never
                    // drops below zero and the loop can stop at exactly zero.
                    if (Num > Count) 
                        Num = Count;
                    PABCSystem.PABCSystem.Writeln("Мой ход. Я взял ", Num, " спичек");
                }
                Count -= Num;
                // Player is switched before the loop test, so after the last move it names the
                // side that did not take the last match.
                if (Player == 1) 
                    Player = 2;
                else
                    Player = 1;
            } while (Count != 0);
            // Player 1 here means the computer took the last match, so the user gets the win
            // message.
            if (Player == 1) 
                PABCSystem.PABCSystem.Writeln("Вы победили!");
            else
                PABCSystem.PABCSystem.Writeln("Вы проиграли!");
            
        }
        
        public static void InitModule()
        {
            // The flag keeps a second call from repeating the configuration and library setup.
            if (!ModuleInitialized)
            {
                ModuleInitialized = true;
                // The locale entries are added before the library modules below are initialized.
                PABCSystem.PABCSystem.__CONFIG__.Add("locale", "ru");
                PABCSystem.PABCSystem.__CONFIG__.Add("full_locale", "ru-RU");
                __RedirectIOMode.__RedirectIOMode.__InitModule__();
                PABCSystem.PABCSystem.__InitModule__();
                PABCExtensions.PABCExtensions.__InitModule__();
            }
        }
        
        public static void InitUnits()
        {
        }
    }
}
