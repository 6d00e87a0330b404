/*
 * Checks ISODate's leap-year rule, its year-week-weekday text against fixed cases, and its week
 * number and weekday against a reference computed day by day.
 */
using System;
using Xunit;
using ZENDEVEX.CLASSES.DATETIME;

public class ISODateTests
{
  /// <summary>
  /// The cases cover a century divisible by 400, one that is not, and plain years divisible by 4 or
  /// not.
  /// </summary>
  [Theory]
  [InlineData(2000, true)]
  [InlineData(1900, false)]
  [InlineData(2024, true)]
  [InlineData(2023, false)]
  public void LeapYears(int year, bool leap)
  {
    Assert.Equal(leap, ISODate.IsLeapYear(year));
  }

  [Theory]
  [InlineData(2011, 1, 1, "2010-52-6")] // Saturday after a common year
  [InlineData(2005, 1, 1, "2004-53-6")] // Saturday after a leap year
  [InlineData(2010, 1, 1, "2009-53-5")] // Friday
  [InlineData(2008, 12, 29, "2009-1-1")] // Monday of the next year's first week
  [InlineData(2020, 12, 31, "2020-53-4")]
  [InlineData(2024, 3, 1, "2024-9-5")] // after the leap day
  [InlineData(2018, 1, 1, "2018-1-1")]
  public void DisplayISODateFollowsTheStandard(int y, int m, int d, string iso)
  {
    Assert.Equal(iso, ISODate.DisplayISODate(new DateTime(y, m, d)));
  }

  [Fact]
  public void AgreesWithTheCalendarOverTwoCenturies()
  {
    for (DateTime day = new DateTime(1901, 1, 1); day.Year < 2101; day = day.AddDays(1))
    {
      // Moves to the Thursday of the same Monday-based week: Monday maps to 0 and Sunday to 6, so
      // a Monday goes forward 3 days and a Sunday back 3.
      DateTime thursday = day.AddDays(3 - ((int)day.DayOfWeek + 6) % 7);
      // The ISO week is the one holding that Thursday: days of year 1 to 7 give week 1, day 8
      // gives week 2.
      int week = (thursday.DayOfYear - 1) / 7 + 1;
      Assert.Equal(week, ISODate.ISOWeekNumber(day));
      // ISO weekdays run from Monday as 1 to Sunday as 7; Sunday's DayOfWeek 0 gives (0+6)%7+1 =
      // 7.
      Assert.Equal(((int)day.DayOfWeek + 6) % 7 + 1, ISODate.WeekDay(day));
    }
  }
}
