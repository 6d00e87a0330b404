/*
 * Computes ISO 8601 week values from only the year, month and day of a DateTime. ISOWeekNumber and
 * WeekDay each rebuild the day of year and the weekday of 1 January in the same way, using
 * IsLeapYear. DisplayISODate joins their results into a year-week-day string.
 */
using System;

namespace ZENDEVEX.CLASSES.DATETIME
{
  public static class ISODate
  {

    public static bool IsLeapYear(int yyyy)
    {
      return (yyyy % 4 == 0 && yyyy % 100 != 0 || yyyy % 400 == 0);
    }

    public static int ISOWeekNumber(DateTime dt)
    {
      int yyyy = dt.Year;
      int mm = dt.Month;
      int dd = dt.Day;
      // Main routine
      int y,  // Weekday of 1 January
          j = 0;  // Return value
      int c, m, t, W, D, E, b;
      int[] neuesJahrTag = { 0/*blind*/, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334 };
      /* Calculate day of week ISO norm (1=Monday .. 7=Sunday) 
 			 *	according to year and month values */
      D = dd + neuesJahrTag[mm-1];
      if (IsLeapYear(yyyy) && mm > 2)
      {
        D = D + 1;
      }
      b = (yyyy - 1) % 100;
      c = yyyy - 1 - b;
      m = b + b / 4;
      // Weekday of 1 January (1=Monday) from the digits of the previous year. For 2024: b=23,
      // c=2000, m=28, y=1+(0*5+28)%7=1, a Monday.
      y = 1 + ((c / 100 % 4) * 5 + m) % 7;
      E = D + (y - 1);
      W = 1 + ((E - 1) % 7);
      int isoYear;
      // Determine the matching week of year
      if (D <= 8 - y && y > 4)
      {
        // Days before the first Monday go to the previous ISO year when 1 January falls Friday to
        // Sunday. That year has 53 weeks if it began on a Thursday, or on a Wednesday in a leap
        // year. For 2021-01-01: y=5 and D=1<=3, so the result is week 53.
        isoYear = yyyy - 1;
        if (y == 5 || (y == 6 && IsLeapYear(yyyy - 1)))
        {
          j = 53;
        }
        else
        {
          j = 52;
        }
      }
      else
      {
        isoYear = yyyy;
      }
      if (isoYear == yyyy)
      {
        if (IsLeapYear(yyyy))
        {
          t = 366; /* number of days per year */
        }
        else
        {
          t = 365;
        }
        // A late-December date goes to week 1 of the next year when its week's Thursday falls in
        // that year. For 2024-12-30: D=365, W=1, and t-D=1<3.
        if (t - D < 4 - W)
        {
          isoYear = yyyy + 1;
          j = 1;
        }
      }
      if (isoYear == yyyy)
      {
        // Rounds up to the end of the week; a first partial week (1 January on Friday to Sunday)
        // is not counted. For 2024-03-01: t=61+2+0=63, so j=9.
        t = D + (7 - W) + (y - 1);
        j = t / 7;
        if (y > 4)
        {
          j = j - 1;
        }
      }
      return j;
    }

    public static int WeekDay(DateTime dt)
    {
      int yyyy = dt.Year;
      int mm = dt.Month;
      int dd = dt.Day;
      int E, d, y, b, c, m, D;
      int[] neuesJahrTag = { 0/*blind*/, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334 };
      d = dd + neuesJahrTag[mm-1];
      if (IsLeapYear(yyyy) && mm > 2)
      {
        d = d + 1;
      }
      b = (yyyy - 1) % 100;
      c = yyyy - 1 - b;
      m = b + b / 4;
      y = 1 + ((c / 100 % 4) * 5 + m) % 7;
      D = d + (y - 1);
      E = 1 + ((D - 1) % 7);
      return E;
    }

    public static string DisplayISODate(DateTime dt)
    {
      string str;
      int yyyy = dt.Year;
      int dd;
      int ww = ISOWeekNumber(dt);
      dd =  WeekDay(dt);
      if (ww == 1 && dt.Month == 12) yyyy++;
      else if (ww >= 52 && dt.Month == 1) yyyy--;
      // "d0" adds no zero padding, so 2021-01-01 gives "2020-53-5".
      str = yyyy.ToString("d0") + "-" + ww.ToString("d0") + "-" + dd.ToString("d0");
      return str;
    }

  }

}
