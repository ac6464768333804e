/*
 * Runs Program.Main twenty times on scripted console input and replays the printed events to check
 * the match count and the winner. A regex picks out count reports, rejections, computer moves and
 * the result line. The loop walks these in order, taking one match for each accepted player answer
 * and the stated number for each computer move.
 */
using System;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Xunit;

namespace Matches.Tests
{
    public class GameTests
    {
        [Fact]
        public void PlaysWholeGamesToTheRightWinner()
        {
            for (var game = 0; game < 20; game++)
            {
                // The player first asks for 4, then takes 1 at every prompt.
                Console.SetIn(new StringReader("4\n" + string.Concat(Enumerable.Repeat("1\n", Program.InitialCount))));
                var output = new StringWriter();
                Console.SetOut(output);
                Program.Main();

                var events = Regex.Matches(output.ToString(), @"На столе (\d+)|Неверно|Я взял (\d+)|Вы (победили|проиграли)!");
                // The opening answer of 4 must be rejected, and the count of 15 shown again,
                // before any take.
                Assert.Equal(new[] { "На столе 15", "Неверно", "На столе 15" }, events.Take(3).Select(e => e.Value));
                var left = Program.InitialCount;
                var computerTookLast = false;
                // Stops before the result line, so events[i + 1] always exists.
                for (var i = 0; i < events.Count - 1; i++)
                {
                    if (events[i].Groups[1].Success)
                    {
                        Assert.Equal(left, int.Parse(events[i].Groups[1].Value));
                        // A report followed by a rejection means the player's answer was refused,
                        // so nothing is taken.
                        if (events[i + 1].Value != "Неверно")
                        {
                            left -= 1;
                            computerTookLast = false;
                        }
                    }
                    else if (events[i].Groups[2].Success)
                    {
                        var taken = int.Parse(events[i].Groups[2].Value);
                        Assert.InRange(taken, 1, 3);
                        left -= taken;
                        computerTookLast = true;
                    }
                }
                Assert.Equal(0, left);
                // Whoever takes the last match loses: if the computer took it, the player must be
                // told they won.
                Assert.Equal(computerTookLast ? "победили" : "проиграли", events[events.Count - 1].Groups[3].Value);
            }
        }
    }
}
