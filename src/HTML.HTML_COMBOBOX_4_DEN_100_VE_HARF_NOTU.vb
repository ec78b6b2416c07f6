Imports System.Text

Partial Public Class HTML
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes a select list that maps a 4-point grade (the visible text) to a 100-point score (the
    ''' submitted value). Every pair follows score = 30 + (grade - 1) × 70/3, cut to two decimals
    ''' rather than rounded. For example, 3,99 gives 99,7666…, which is stored as 99,76. So 4 maps
    ''' to 100 and 1 maps to 30.
    ''' </summary>
    Public Sub HTML_combobox_4_den_100__lük_sistem()


        ' The whole list is built in memory and shown only once, at the end, so the text box never
        ' holds a half-written list.
        Dim sb As New StringBuilder

        'Burada stringbuilder ile bir select yapıyoruz.

        sb.AppendLine("<select name=" & Chr(34) & "Select1" & Chr(34) & "style=" & Chr(34) & "width:400px" & Chr(34) & ">")
        ' There is no placeholder entry here, unlike the other lists. A browser preselects the
        ' first option, so a form that is left untouched submits 100.
        sb.AppendLine("<option value=" & Chr(34) & "100" & Chr(34) & ">4</option>")
        ' Both the text and the value use a comma as the decimal mark. Code that parses these
        ' values with a dot-decimal culture reads the comma as a group separator, so 99,76 becomes
        ' 9976.
        sb.AppendLine("<option value=" & Chr(34) & "99,76" & Chr(34) & ">3,99</option>")
        ' Rounding and cutting agree for 3,98, since 30 + 2,98 × 70/3 = 99,5333… gives 99,53
        ' either way. They differ only where the exact score ends in a repeating 6, such as 3,99
        ' just above and 3,96 just below. There, rounding would give 99,77 and 99,07.
        sb.AppendLine("<option value=" & Chr(34) & "99,53" & Chr(34) & ">3,98</option>")
        ' Each 0,01 step on the 4-point scale adds 70/300 ≈ 0,2333 points. Because of the cut,
        ' neighbouring values differ by 0,23 or 0,24: 99,53 to 99,3 is 0,23, and 99,3 to 99,06 is
        ' 0,24.
        sb.AppendLine("<option value=" & Chr(34) & "99,3" & Chr(34) & ">3,97</option>")
        ' Trace for 3,96: (3,96 − 1) × 70 = 207,2, divided by 3 is 69,0666…, plus 30 is 99,0666…,
        ' and cutting after two decimals leaves 99,06. A rounded list would read 99,07 here, so
        ' anyone regenerating the values must truncate to reproduce this entry.
        sb.AppendLine("<option value=" & Chr(34) & "99,06" & Chr(34) & ">3,96</option>")
        ' Write n for the number of 0,01 steps above 1 (here n = 295), so the score is 30 + 7n/30.
        ' Dividing n by 3 leaves remainder 1 here, so the exact score ends in a repeating 3
        ' (98,8333…) and the cut removes less than 0,004.
        sb.AppendLine("<option value=" & Chr(34) & "98,83" & Chr(34) & ">3,95</option>")
        ' Here n = 294 is a multiple of 3, so 7n/30 = 7 × 98 / 10 = 68,6 exactly and the score
        ' 98,6 needs only one decimal. As in the visible text, the value drops the trailing zero
        ' and is not written as 98,60.
        sb.AppendLine("<option value=" & Chr(34) & "98,6" & Chr(34) & ">3,94</option>")
        ' n = 293 leaves remainder 2 when divided by 3, so the exact score 98,3666… ends in a
        ' repeating 6. The stored 98,36 sits just under 0,007 below it. Every third entry of the
        ' list is of this kind.
        sb.AppendLine("<option value=" & Chr(34) & "98,36" & Chr(34) & ">3,93</option>")
        ' As n falls by one, the list repeats a three-entry cycle. First comes remainder 1 (here
        ' 98,1333…, stored as 98,13), then remainder 0 with an exact one-decimal score, then
        ' remainder 2 with a repeating 6. The remainder tells which ending a new value must have.
        sb.AppendLine("<option value=" & Chr(34) & "98,13" & Chr(34) & ">3,92</option>")
        ' Going up the list from here, 97,9 to 98,13 is 0,23, 98,13 to 98,36 is 0,23, and 98,36 to
        ' 98,6 is 0,24. The larger step lands on the exact entry, because the cut took about
        ' 0,0067 off the entry below it.
        sb.AppendLine("<option value=" & Chr(34) & "97,9" & Chr(34) & ">3,91</option>")
        ' Trailing zeros are left out of both text and value, so 3,90 appears as "3,9". The value
        ' 97,66 comes from 30 + 2,9 × 23,333… = 97,666…
        sb.AppendLine("<option value=" & Chr(34) & "97,66" & Chr(34) & ">3,9</option>")
        ' 3,89 gives n = 289, remainder 1, so 30 + 7 × 289 / 30 = 30 + 67,4333… = 97,4333…, stored
        ' as 97,43.
        sb.AppendLine("<option value=" & Chr(34) & "97,43" & Chr(34) & ">3,89</option>")
        ' n = 288 = 3 × 96 gives 30 + 7 × 96 / 10 = 97,2 exactly, so the value has one decimal.
        sb.AppendLine("<option value=" & Chr(34) & "97,2" & Chr(34) & ">3,88</option>")
        sb.AppendLine("<option value=" & Chr(34) & "96,96" & Chr(34) & ">3,87</option>")
        sb.AppendLine("<option value=" & Chr(34) & "96,73" & Chr(34) & ">3,86</option>")
        ' 3,85 gives n = 285 = 3 × 95 and an exact 30 + 66,5 = 96,5. The visible grade keeps both
        ' decimals because its second digit is not zero.
        sb.AppendLine("<option value=" & Chr(34) & "96,5" & Chr(34) & ">3,85</option>")
        sb.AppendLine("<option value=" & Chr(34) & "96,26" & Chr(34) & ">3,84</option>")
        sb.AppendLine("<option value=" & Chr(34) & "96,03" & Chr(34) & ">3,83</option>")
        sb.AppendLine("<option value=" & Chr(34) & "95,8" & Chr(34) & ">3,82</option>")
        sb.AppendLine("<option value=" & Chr(34) & "95,56" & Chr(34) & ">3,81</option>")
        ' 3,8 is written without its trailing zero, like 3,9, and its score 30 + 2,8 × 70/3 =
        ' 95,333… is cut to 95,33. A receiver that matches on the visible text must expect "3,8",
        ' not "3,80".
        sb.AppendLine("<option value=" & Chr(34) & "95,33" & Chr(34) & ">3,8</option>")
        sb.AppendLine("<option value=" & Chr(34) & "95,1" & Chr(34) & ">3,79</option>")
        sb.AppendLine("<option value=" & Chr(34) & "94,86" & Chr(34) & ">3,78</option>")
        sb.AppendLine("<option value=" & Chr(34) & "94,63" & Chr(34) & ">3,77</option>")
        sb.AppendLine("<option value=" & Chr(34) & "94,4" & Chr(34) & ">3,76</option>")
        sb.AppendLine("<option value=" & Chr(34) & "94,16" & Chr(34) & ">3,75</option>")
        sb.AppendLine("<option value=" & Chr(34) & "93,93" & Chr(34) & ">3,74</option>")
        sb.AppendLine("<option value=" & Chr(34) & "93,7" & Chr(34) & ">3,73</option>")
        sb.AppendLine("<option value=" & Chr(34) & "93,46" & Chr(34) & ">3,72</option>")
        sb.AppendLine("<option value=" & Chr(34) & "93,23" & Chr(34) & ">3,71</option>")
        ' Whenever n is a multiple of 30, that is every 0,3 of grade, 7n/30 is a whole number and
        ' the value has no decimal part. Here n = 270 gives 63, so 3,7 maps to 93. The next such
        ' entries, 3,4 and 3,1, map to 86 and 79, each 7 lower.
        sb.AppendLine("<option value=" & Chr(34) & "93" & Chr(34) & ">3,7</option>")
        sb.AppendLine("<option value=" & Chr(34) & "92,76" & Chr(34) & ">3,69</option>")
        sb.AppendLine("<option value=" & Chr(34) & "92,53" & Chr(34) & ">3,68</option>")
        sb.AppendLine("<option value=" & Chr(34) & "92,3" & Chr(34) & ">3,67</option>")
        sb.AppendLine("<option value=" & Chr(34) & "92,06" & Chr(34) & ">3,66</option>")
        sb.AppendLine("<option value=" & Chr(34) & "91,83" & Chr(34) & ">3,65</option>")
        sb.AppendLine("<option value=" & Chr(34) & "91,6" & Chr(34) & ">3,64</option>")
        sb.AppendLine("<option value=" & Chr(34) & "91,36" & Chr(34) & ">3,63</option>")
        sb.AppendLine("<option value=" & Chr(34) & "91,13" & Chr(34) & ">3,62</option>")
        sb.AppendLine("<option value=" & Chr(34) & "90,9" & Chr(34) & ">3,61</option>")
        ' 3,6 gives n = 260, remainder 2, so 30 + 60,666… = 90,666… is stored as 90,66, not 90,67.
        sb.AppendLine("<option value=" & Chr(34) & "90,66" & Chr(34) & ">3,6</option>")
        sb.AppendLine("<option value=" & Chr(34) & "90,43" & Chr(34) & ">3,59</option>")
        sb.AppendLine("<option value=" & Chr(34) & "90,2" & Chr(34) & ">3,58</option>")
        sb.AppendLine("<option value=" & Chr(34) & "89,96" & Chr(34) & ">3,57</option>")
        sb.AppendLine("<option value=" & Chr(34) & "89,73" & Chr(34) & ">3,56</option>")
        sb.AppendLine("<option value=" & Chr(34) & "89,5" & Chr(34) & ">3,55</option>")
        sb.AppendLine("<option value=" & Chr(34) & "89,26" & Chr(34) & ">3,54</option>")
        sb.AppendLine("<option value=" & Chr(34) & "89,03" & Chr(34) & ">3,53</option>")
        sb.AppendLine("<option value=" & Chr(34) & "88,8" & Chr(34) & ">3,52</option>")
        ' 3,51 gives n = 251 and 30 + 58,5666… = 88,5666…, stored as 88,56. The step down to 88,33
        ' at 3,5 is 0,23.
        sb.AppendLine("<option value=" & Chr(34) & "88,56" & Chr(34) & ">3,51</option>")
        ' 3,5 gives 30 + 2,5 × 23,333… = 88,333…, which is stored as 88,33.
        sb.AppendLine("<option value=" & Chr(34) & "88,33" & Chr(34) & ">3,5</option>")
        sb.AppendLine("<option value=" & Chr(34) & "88,1" & Chr(34) & ">3,49</option>")
        sb.AppendLine("<option value=" & Chr(34) & "87,86" & Chr(34) & ">3,48</option>")
        sb.AppendLine("<option value=" & Chr(34) & "87,63" & Chr(34) & ">3,47</option>")
        sb.AppendLine("<option value=" & Chr(34) & "87,4" & Chr(34) & ">3,46</option>")
        sb.AppendLine("<option value=" & Chr(34) & "87,16" & Chr(34) & ">3,45</option>")
        sb.AppendLine("<option value=" & Chr(34) & "86,93" & Chr(34) & ">3,44</option>")
        sb.AppendLine("<option value=" & Chr(34) & "86,7" & Chr(34) & ">3,43</option>")
        sb.AppendLine("<option value=" & Chr(34) & "86,46" & Chr(34) & ">3,42</option>")
        sb.AppendLine("<option value=" & Chr(34) & "86,23" & Chr(34) & ">3,41</option>")
        ' 3,4 is a whole-number entry: n = 240 and 7 × 240 / 30 = 56, so the value is 86.
        sb.AppendLine("<option value=" & Chr(34) & "86" & Chr(34) & ">3,4</option>")
        sb.AppendLine("<option value=" & Chr(34) & "85,76" & Chr(34) & ">3,39</option>")
        sb.AppendLine("<option value=" & Chr(34) & "85,53" & Chr(34) & ">3,38</option>")
        sb.AppendLine("<option value=" & Chr(34) & "85,3" & Chr(34) & ">3,37</option>")
        sb.AppendLine("<option value=" & Chr(34) & "85,06" & Chr(34) & ">3,36</option>")
        sb.AppendLine("<option value=" & Chr(34) & "84,83" & Chr(34) & ">3,35</option>")
        sb.AppendLine("<option value=" & Chr(34) & "84,6" & Chr(34) & ">3,34</option>")
        sb.AppendLine("<option value=" & Chr(34) & "84,36" & Chr(34) & ">3,33</option>")
        sb.AppendLine("<option value=" & Chr(34) & "84,13" & Chr(34) & ">3,32</option>")
        sb.AppendLine("<option value=" & Chr(34) & "83,9" & Chr(34) & ">3,31</option>")
        ' n = 230 leaves remainder 2, so 3,3 gives 83,666…, stored as 83,66.
        sb.AppendLine("<option value=" & Chr(34) & "83,66" & Chr(34) & ">3,3</option>")
        sb.AppendLine("<option value=" & Chr(34) & "83,43" & Chr(34) & ">3,29</option>")
        sb.AppendLine("<option value=" & Chr(34) & "83,2" & Chr(34) & ">3,28</option>")
        sb.AppendLine("<option value=" & Chr(34) & "82,96" & Chr(34) & ">3,27</option>")
        sb.AppendLine("<option value=" & Chr(34) & "82,73" & Chr(34) & ">3,26</option>")
        sb.AppendLine("<option value=" & Chr(34) & "82,5" & Chr(34) & ">3,25</option>")
        sb.AppendLine("<option value=" & Chr(34) & "82,26" & Chr(34) & ">3,24</option>")
        sb.AppendLine("<option value=" & Chr(34) & "82,03" & Chr(34) & ">3,23</option>")
        sb.AppendLine("<option value=" & Chr(34) & "81,8" & Chr(34) & ">3,22</option>")
        sb.AppendLine("<option value=" & Chr(34) & "81,56" & Chr(34) & ">3,21</option>")
        ' n = 220 leaves remainder 1, so 3,2 gives 81,333…, stored as 81,33. Rounding would give
        ' the same value here.
        sb.AppendLine("<option value=" & Chr(34) & "81,33" & Chr(34) & ">3,2</option>")
        sb.AppendLine("<option value=" & Chr(34) & "81,1" & Chr(34) & ">3,19</option>")
        sb.AppendLine("<option value=" & Chr(34) & "80,86" & Chr(34) & ">3,18</option>")
        sb.AppendLine("<option value=" & Chr(34) & "80,63" & Chr(34) & ">3,17</option>")
        sb.AppendLine("<option value=" & Chr(34) & "80,4" & Chr(34) & ">3,16</option>")
        sb.AppendLine("<option value=" & Chr(34) & "80,16" & Chr(34) & ">3,15</option>")
        sb.AppendLine("<option value=" & Chr(34) & "79,93" & Chr(34) & ">3,14</option>")
        sb.AppendLine("<option value=" & Chr(34) & "79,7" & Chr(34) & ">3,13</option>")
        sb.AppendLine("<option value=" & Chr(34) & "79,46" & Chr(34) & ">3,12</option>")
        sb.AppendLine("<option value=" & Chr(34) & "79,23" & Chr(34) & ">3,11</option>")
        ' 3,1 gives n = 210, a multiple of 30, so the score is exactly 30 + 49 = 79.
        sb.AppendLine("<option value=" & Chr(34) & "79" & Chr(34) & ">3,1</option>")
        sb.AppendLine("<option value=" & Chr(34) & "78,76" & Chr(34) & ">3,09</option>")
        sb.AppendLine("<option value=" & Chr(34) & "78,53" & Chr(34) & ">3,08</option>")
        sb.AppendLine("<option value=" & Chr(34) & "78,3" & Chr(34) & ">3,07</option>")
        sb.AppendLine("<option value=" & Chr(34) & "78,06" & Chr(34) & ">3,06</option>")
        sb.AppendLine("<option value=" & Chr(34) & "77,83" & Chr(34) & ">3,05</option>")
        sb.AppendLine("<option value=" & Chr(34) & "77,6" & Chr(34) & ">3,04</option>")
        sb.AppendLine("<option value=" & Chr(34) & "77,36" & Chr(34) & ">3,03</option>")
        sb.AppendLine("<option value=" & Chr(34) & "77,13" & Chr(34) & ">3,02</option>")
        ' 3,01 gives n = 201 = 3 × 67 and an exact 30 + 46,9 = 76,9. So the entry just above a
        ' whole grade has one decimal, while the whole grade 3 itself does not come out exact.
        sb.AppendLine("<option value=" & Chr(34) & "76,9" & Chr(34) & ">3,01</option>")
        ' At a whole grade the exact score is still fractional: 3 gives 76,666…, stored as 76,66,
        ' not 76,67.
        sb.AppendLine("<option value=" & Chr(34) & "76,66" & Chr(34) & ">3</option>")
        ' Below 3 the grade text moves from the "3,xx" family to "2,xx". 2,99 gives n = 199,
        ' remainder 1, and 30 + 46,4333… = 76,4333…, stored as 76,43.
        sb.AppendLine("<option value=" & Chr(34) & "76,43" & Chr(34) & ">2,99</option>")
        sb.AppendLine("<option value=" & Chr(34) & "76,2" & Chr(34) & ">2,98</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75,96" & Chr(34) & ">2,97</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75,73" & Chr(34) & ">2,96</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75,5" & Chr(34) & ">2,95</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75,26" & Chr(34) & ">2,94</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75,03" & Chr(34) & ">2,93</option>")
        sb.AppendLine("<option value=" & Chr(34) & "74,8" & Chr(34) & ">2,92</option>")
        sb.AppendLine("<option value=" & Chr(34) & "74,56" & Chr(34) & ">2,91</option>")
        sb.AppendLine("<option value=" & Chr(34) & "74,33" & Chr(34) & ">2,9</option>")
        sb.AppendLine("<option value=" & Chr(34) & "74,1" & Chr(34) & ">2,89</option>")
        sb.AppendLine("<option value=" & Chr(34) & "73,86" & Chr(34) & ">2,88</option>")
        sb.AppendLine("<option value=" & Chr(34) & "73,63" & Chr(34) & ">2,87</option>")
        sb.AppendLine("<option value=" & Chr(34) & "73,4" & Chr(34) & ">2,86</option>")
        sb.AppendLine("<option value=" & Chr(34) & "73,16" & Chr(34) & ">2,85</option>")
        sb.AppendLine("<option value=" & Chr(34) & "72,93" & Chr(34) & ">2,84</option>")
        sb.AppendLine("<option value=" & Chr(34) & "72,7" & Chr(34) & ">2,83</option>")
        sb.AppendLine("<option value=" & Chr(34) & "72,46" & Chr(34) & ">2,82</option>")
        sb.AppendLine("<option value=" & Chr(34) & "72,23" & Chr(34) & ">2,81</option>")
        ' 2,8 gives n = 180 and 7 × 180 / 30 = 42, so the value is the whole number 72.
        sb.AppendLine("<option value=" & Chr(34) & "72" & Chr(34) & ">2,8</option>")
        sb.AppendLine("<option value=" & Chr(34) & "71,76" & Chr(34) & ">2,79</option>")
        sb.AppendLine("<option value=" & Chr(34) & "71,53" & Chr(34) & ">2,78</option>")
        sb.AppendLine("<option value=" & Chr(34) & "71,3" & Chr(34) & ">2,77</option>")
        sb.AppendLine("<option value=" & Chr(34) & "71,06" & Chr(34) & ">2,76</option>")
        sb.AppendLine("<option value=" & Chr(34) & "70,83" & Chr(34) & ">2,75</option>")
        sb.AppendLine("<option value=" & Chr(34) & "70,6" & Chr(34) & ">2,74</option>")
        sb.AppendLine("<option value=" & Chr(34) & "70,36" & Chr(34) & ">2,73</option>")
        sb.AppendLine("<option value=" & Chr(34) & "70,13" & Chr(34) & ">2,72</option>")
        sb.AppendLine("<option value=" & Chr(34) & "69,9" & Chr(34) & ">2,71</option>")
        sb.AppendLine("<option value=" & Chr(34) & "69,66" & Chr(34) & ">2,7</option>")
        sb.AppendLine("<option value=" & Chr(34) & "69,43" & Chr(34) & ">2,69</option>")
        sb.AppendLine("<option value=" & Chr(34) & "69,2" & Chr(34) & ">2,68</option>")
        ' 2,67 gives n = 167, remainder 2, so 30 + 38,9666… = 68,9666… is stored as 68,96.
        sb.AppendLine("<option value=" & Chr(34) & "68,96" & Chr(34) & ">2,67</option>")
        sb.AppendLine("<option value=" & Chr(34) & "68,73" & Chr(34) & ">2,66</option>")
        sb.AppendLine("<option value=" & Chr(34) & "68,5" & Chr(34) & ">2,65</option>")
        sb.AppendLine("<option value=" & Chr(34) & "68,26" & Chr(34) & ">2,64</option>")
        sb.AppendLine("<option value=" & Chr(34) & "68,03" & Chr(34) & ">2,63</option>")
        sb.AppendLine("<option value=" & Chr(34) & "67,8" & Chr(34) & ">2,62</option>")
        sb.AppendLine("<option value=" & Chr(34) & "67,56" & Chr(34) & ">2,61</option>")
        sb.AppendLine("<option value=" & Chr(34) & "67,33" & Chr(34) & ">2,6</option>")
        sb.AppendLine("<option value=" & Chr(34) & "67,1" & Chr(34) & ">2,59</option>")
        sb.AppendLine("<option value=" & Chr(34) & "66,86" & Chr(34) & ">2,58</option>")
        sb.AppendLine("<option value=" & Chr(34) & "66,63" & Chr(34) & ">2,57</option>")
        sb.AppendLine("<option value=" & Chr(34) & "66,4" & Chr(34) & ">2,56</option>")
        sb.AppendLine("<option value=" & Chr(34) & "66,16" & Chr(34) & ">2,55</option>")
        sb.AppendLine("<option value=" & Chr(34) & "65,93" & Chr(34) & ">2,54</option>")
        sb.AppendLine("<option value=" & Chr(34) & "65,7" & Chr(34) & ">2,53</option>")
        sb.AppendLine("<option value=" & Chr(34) & "65,46" & Chr(34) & ">2,52</option>")
        ' 2,51 gives n = 151, remainder 1, so 30 + 35,2333… = 65,2333…, stored as 65,23. That is
        ' 0,23 above the exact 65 below it.
        sb.AppendLine("<option value=" & Chr(34) & "65,23" & Chr(34) & ">2,51</option>")
        ' 2,5 is one of the few grades whose score comes out exact, 30 + 1,5 × 70/3 = 65, so the
        ' value has no decimal part.
        sb.AppendLine("<option value=" & Chr(34) & "65" & Chr(34) & ">2,5</option>")
        sb.AppendLine("<option value=" & Chr(34) & "64,76" & Chr(34) & ">2,49</option>")
        sb.AppendLine("<option value=" & Chr(34) & "64,53" & Chr(34) & ">2,48</option>")
        sb.AppendLine("<option value=" & Chr(34) & "64,3" & Chr(34) & ">2,47</option>")
        sb.AppendLine("<option value=" & Chr(34) & "64,06" & Chr(34) & ">2,46</option>")
        sb.AppendLine("<option value=" & Chr(34) & "63,83" & Chr(34) & ">2,45</option>")
        sb.AppendLine("<option value=" & Chr(34) & "63,6" & Chr(34) & ">2,44</option>")
        sb.AppendLine("<option value=" & Chr(34) & "63,36" & Chr(34) & ">2,43</option>")
        sb.AppendLine("<option value=" & Chr(34) & "63,13" & Chr(34) & ">2,42</option>")
        sb.AppendLine("<option value=" & Chr(34) & "62,9" & Chr(34) & ">2,41</option>")
        ' 2,4 gives n = 140, remainder 2, so the score 62,666… is stored as 62,66.
        sb.AppendLine("<option value=" & Chr(34) & "62,66" & Chr(34) & ">2,4</option>")
        sb.AppendLine("<option value=" & Chr(34) & "62,43" & Chr(34) & ">2,39</option>")
        sb.AppendLine("<option value=" & Chr(34) & "62,2" & Chr(34) & ">2,38</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61,96" & Chr(34) & ">2,37</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61,73" & Chr(34) & ">2,36</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61,5" & Chr(34) & ">2,35</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61,26" & Chr(34) & ">2,34</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61,03" & Chr(34) & ">2,33</option>")
        sb.AppendLine("<option value=" & Chr(34) & "60,8" & Chr(34) & ">2,32</option>")
        sb.AppendLine("<option value=" & Chr(34) & "60,56" & Chr(34) & ">2,31</option>")
        sb.AppendLine("<option value=" & Chr(34) & "60,33" & Chr(34) & ">2,3</option>")
        sb.AppendLine("<option value=" & Chr(34) & "60,1" & Chr(34) & ">2,29</option>")
        sb.AppendLine("<option value=" & Chr(34) & "59,86" & Chr(34) & ">2,28</option>")
        sb.AppendLine("<option value=" & Chr(34) & "59,63" & Chr(34) & ">2,27</option>")
        sb.AppendLine("<option value=" & Chr(34) & "59,4" & Chr(34) & ">2,26</option>")
        sb.AppendLine("<option value=" & Chr(34) & "59,16" & Chr(34) & ">2,25</option>")
        sb.AppendLine("<option value=" & Chr(34) & "58,93" & Chr(34) & ">2,24</option>")
        sb.AppendLine("<option value=" & Chr(34) & "58,7" & Chr(34) & ">2,23</option>")
        sb.AppendLine("<option value=" & Chr(34) & "58,46" & Chr(34) & ">2,22</option>")
        sb.AppendLine("<option value=" & Chr(34) & "58,23" & Chr(34) & ">2,21</option>")
        ' 2,2 gives n = 120 and 7 × 120 / 30 = 28, so the value is 58.
        sb.AppendLine("<option value=" & Chr(34) & "58" & Chr(34) & ">2,2</option>")
        sb.AppendLine("<option value=" & Chr(34) & "57,76" & Chr(34) & ">2,19</option>")
        sb.AppendLine("<option value=" & Chr(34) & "57,53" & Chr(34) & ">2,18</option>")
        sb.AppendLine("<option value=" & Chr(34) & "57,3" & Chr(34) & ">2,17</option>")
        sb.AppendLine("<option value=" & Chr(34) & "57,06" & Chr(34) & ">2,16</option>")
        sb.AppendLine("<option value=" & Chr(34) & "56,83" & Chr(34) & ">2,15</option>")
        sb.AppendLine("<option value=" & Chr(34) & "56,6" & Chr(34) & ">2,14</option>")
        sb.AppendLine("<option value=" & Chr(34) & "56,36" & Chr(34) & ">2,13</option>")
        sb.AppendLine("<option value=" & Chr(34) & "56,13" & Chr(34) & ">2,12</option>")
        sb.AppendLine("<option value=" & Chr(34) & "55,9" & Chr(34) & ">2,11</option>")
        sb.AppendLine("<option value=" & Chr(34) & "55,66" & Chr(34) & ">2,1</option>")
        sb.AppendLine("<option value=" & Chr(34) & "55,43" & Chr(34) & ">2,09</option>")
        sb.AppendLine("<option value=" & Chr(34) & "55,2" & Chr(34) & ">2,08</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54,96" & Chr(34) & ">2,07</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54,73" & Chr(34) & ">2,06</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54,5" & Chr(34) & ">2,05</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54,26" & Chr(34) & ">2,04</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54,03" & Chr(34) & ">2,03</option>")
        sb.AppendLine("<option value=" & Chr(34) & "53,8" & Chr(34) & ">2,02</option>")
        ' 2,01 gives n = 101, remainder 2, so 30 + 23,5666… = 53,5666… is stored as 53,56.
        sb.AppendLine("<option value=" & Chr(34) & "53,56" & Chr(34) & ">2,01</option>")
        ' 2 gives 53,333…, which is stored as 53,33.
        sb.AppendLine("<option value=" & Chr(34) & "53,33" & Chr(34) & ">2</option>")
        sb.AppendLine("<option value=" & Chr(34) & "53,1" & Chr(34) & ">1,99</option>")
        sb.AppendLine("<option value=" & Chr(34) & "52,86" & Chr(34) & ">1,98</option>")
        sb.AppendLine("<option value=" & Chr(34) & "52,63" & Chr(34) & ">1,97</option>")
        sb.AppendLine("<option value=" & Chr(34) & "52,4" & Chr(34) & ">1,96</option>")
        sb.AppendLine("<option value=" & Chr(34) & "52,16" & Chr(34) & ">1,95</option>")
        sb.AppendLine("<option value=" & Chr(34) & "51,93" & Chr(34) & ">1,94</option>")
        sb.AppendLine("<option value=" & Chr(34) & "51,7" & Chr(34) & ">1,93</option>")
        sb.AppendLine("<option value=" & Chr(34) & "51,46" & Chr(34) & ">1,92</option>")
        sb.AppendLine("<option value=" & Chr(34) & "51,23" & Chr(34) & ">1,91</option>")
        ' 1,9 gives n = 90 and 7 × 90 / 30 = 21, so the value is the whole number 51.
        sb.AppendLine("<option value=" & Chr(34) & "51" & Chr(34) & ">1,9</option>")
        sb.AppendLine("<option value=" & Chr(34) & "50,76" & Chr(34) & ">1,89</option>")
        sb.AppendLine("<option value=" & Chr(34) & "50,53" & Chr(34) & ">1,88</option>")
        sb.AppendLine("<option value=" & Chr(34) & "50,3" & Chr(34) & ">1,87</option>")
        sb.AppendLine("<option value=" & Chr(34) & "50,06" & Chr(34) & ">1,86</option>")
        sb.AppendLine("<option value=" & Chr(34) & "49,83" & Chr(34) & ">1,85</option>")
        sb.AppendLine("<option value=" & Chr(34) & "49,6" & Chr(34) & ">1,84</option>")
        sb.AppendLine("<option value=" & Chr(34) & "49,36" & Chr(34) & ">1,83</option>")
        sb.AppendLine("<option value=" & Chr(34) & "49,13" & Chr(34) & ">1,82</option>")
        sb.AppendLine("<option value=" & Chr(34) & "48,9" & Chr(34) & ">1,81</option>")
        sb.AppendLine("<option value=" & Chr(34) & "48,66" & Chr(34) & ">1,8</option>")
        sb.AppendLine("<option value=" & Chr(34) & "48,43" & Chr(34) & ">1,79</option>")
        sb.AppendLine("<option value=" & Chr(34) & "48,2" & Chr(34) & ">1,78</option>")
        sb.AppendLine("<option value=" & Chr(34) & "47,96" & Chr(34) & ">1,77</option>")
        sb.AppendLine("<option value=" & Chr(34) & "47,73" & Chr(34) & ">1,76</option>")
        ' 1,75 gives n = 75 = 3 × 25 and an exact 30 + 17,5 = 47,5.
        sb.AppendLine("<option value=" & Chr(34) & "47,5" & Chr(34) & ">1,75</option>")
        sb.AppendLine("<option value=" & Chr(34) & "47,26" & Chr(34) & ">1,74</option>")
        sb.AppendLine("<option value=" & Chr(34) & "47,03" & Chr(34) & ">1,73</option>")
        sb.AppendLine("<option value=" & Chr(34) & "46,8" & Chr(34) & ">1,72</option>")
        sb.AppendLine("<option value=" & Chr(34) & "46,56" & Chr(34) & ">1,71</option>")
        sb.AppendLine("<option value=" & Chr(34) & "46,33" & Chr(34) & ">1,7</option>")
        sb.AppendLine("<option value=" & Chr(34) & "46,1" & Chr(34) & ">1,69</option>")
        sb.AppendLine("<option value=" & Chr(34) & "45,86" & Chr(34) & ">1,68</option>")
        sb.AppendLine("<option value=" & Chr(34) & "45,63" & Chr(34) & ">1,67</option>")
        sb.AppendLine("<option value=" & Chr(34) & "45,4" & Chr(34) & ">1,66</option>")
        sb.AppendLine("<option value=" & Chr(34) & "45,16" & Chr(34) & ">1,65</option>")
        sb.AppendLine("<option value=" & Chr(34) & "44,93" & Chr(34) & ">1,64</option>")
        sb.AppendLine("<option value=" & Chr(34) & "44,7" & Chr(34) & ">1,63</option>")
        sb.AppendLine("<option value=" & Chr(34) & "44,46" & Chr(34) & ">1,62</option>")
        sb.AppendLine("<option value=" & Chr(34) & "44,23" & Chr(34) & ">1,61</option>")
        ' 1,6 gives n = 60 and a whole score of 30 + 14 = 44.
        sb.AppendLine("<option value=" & Chr(34) & "44" & Chr(34) & ">1,6</option>")
        sb.AppendLine("<option value=" & Chr(34) & "43,76" & Chr(34) & ">1,59</option>")
        sb.AppendLine("<option value=" & Chr(34) & "43,53" & Chr(34) & ">1,58</option>")
        sb.AppendLine("<option value=" & Chr(34) & "43,3" & Chr(34) & ">1,57</option>")
        sb.AppendLine("<option value=" & Chr(34) & "43,06" & Chr(34) & ">1,56</option>")
        sb.AppendLine("<option value=" & Chr(34) & "42,83" & Chr(34) & ">1,55</option>")
        sb.AppendLine("<option value=" & Chr(34) & "42,6" & Chr(34) & ">1,54</option>")
        sb.AppendLine("<option value=" & Chr(34) & "42,36" & Chr(34) & ">1,53</option>")
        sb.AppendLine("<option value=" & Chr(34) & "42,13" & Chr(34) & ">1,52</option>")
        sb.AppendLine("<option value=" & Chr(34) & "41,9" & Chr(34) & ">1,51</option>")
        ' 1,5 gives n = 50, remainder 2, so 30 + 11,666… is stored as 41,66. Compare 3,5, which
        ' also ends in ,5 on the grade side but has n = 250, remainder 1, and stores 88,33.
        sb.AppendLine("<option value=" & Chr(34) & "41,66" & Chr(34) & ">1,5</option>")
        sb.AppendLine("<option value=" & Chr(34) & "41,43" & Chr(34) & ">1,49</option>")
        sb.AppendLine("<option value=" & Chr(34) & "41,2" & Chr(34) & ">1,48</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40,96" & Chr(34) & ">1,47</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40,73" & Chr(34) & ">1,46</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40,5" & Chr(34) & ">1,45</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40,26" & Chr(34) & ">1,44</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40,03" & Chr(34) & ">1,43</option>")
        sb.AppendLine("<option value=" & Chr(34) & "39,8" & Chr(34) & ">1,42</option>")
        sb.AppendLine("<option value=" & Chr(34) & "39,56" & Chr(34) & ">1,41</option>")
        sb.AppendLine("<option value=" & Chr(34) & "39,33" & Chr(34) & ">1,4</option>")
        sb.AppendLine("<option value=" & Chr(34) & "39,1" & Chr(34) & ">1,39</option>")
        sb.AppendLine("<option value=" & Chr(34) & "38,86" & Chr(34) & ">1,38</option>")
        sb.AppendLine("<option value=" & Chr(34) & "38,63" & Chr(34) & ">1,37</option>")
        sb.AppendLine("<option value=" & Chr(34) & "38,4" & Chr(34) & ">1,36</option>")
        sb.AppendLine("<option value=" & Chr(34) & "38,16" & Chr(34) & ">1,35</option>")
        sb.AppendLine("<option value=" & Chr(34) & "37,93" & Chr(34) & ">1,34</option>")
        sb.AppendLine("<option value=" & Chr(34) & "37,7" & Chr(34) & ">1,33</option>")
        sb.AppendLine("<option value=" & Chr(34) & "37,46" & Chr(34) & ">1,32</option>")
        sb.AppendLine("<option value=" & Chr(34) & "37,23" & Chr(34) & ">1,31</option>")
        ' 1,3 gives n = 30 and 7 × 30 / 30 = 7, so the value is exactly 37.
        sb.AppendLine("<option value=" & Chr(34) & "37" & Chr(34) & ">1,3</option>")
        sb.AppendLine("<option value=" & Chr(34) & "36,76" & Chr(34) & ">1,29</option>")
        sb.AppendLine("<option value=" & Chr(34) & "36,53" & Chr(34) & ">1,28</option>")
        sb.AppendLine("<option value=" & Chr(34) & "36,3" & Chr(34) & ">1,27</option>")
        sb.AppendLine("<option value=" & Chr(34) & "36,06" & Chr(34) & ">1,26</option>")
        sb.AppendLine("<option value=" & Chr(34) & "35,83" & Chr(34) & ">1,25</option>")
        sb.AppendLine("<option value=" & Chr(34) & "35,6" & Chr(34) & ">1,24</option>")
        sb.AppendLine("<option value=" & Chr(34) & "35,36" & Chr(34) & ">1,23</option>")
        sb.AppendLine("<option value=" & Chr(34) & "35,13" & Chr(34) & ">1,22</option>")
        sb.AppendLine("<option value=" & Chr(34) & "34,9" & Chr(34) & ">1,21</option>")
        ' 1,2 gives n = 20, remainder 2, so 30 + 4,666… is stored as 34,66.
        sb.AppendLine("<option value=" & Chr(34) & "34,66" & Chr(34) & ">1,2</option>")
        sb.AppendLine("<option value=" & Chr(34) & "34,43" & Chr(34) & ">1,19</option>")
        sb.AppendLine("<option value=" & Chr(34) & "34,2" & Chr(34) & ">1,18</option>")
        sb.AppendLine("<option value=" & Chr(34) & "33,96" & Chr(34) & ">1,17</option>")
        sb.AppendLine("<option value=" & Chr(34) & "33,73" & Chr(34) & ">1,16</option>")
        sb.AppendLine("<option value=" & Chr(34) & "33,5" & Chr(34) & ">1,15</option>")
        sb.AppendLine("<option value=" & Chr(34) & "33,26" & Chr(34) & ">1,14</option>")
        sb.AppendLine("<option value=" & Chr(34) & "33,03" & Chr(34) & ">1,13</option>")
        sb.AppendLine("<option value=" & Chr(34) & "32,8" & Chr(34) & ">1,12</option>")
        sb.AppendLine("<option value=" & Chr(34) & "32,56" & Chr(34) & ">1,11</option>")
        sb.AppendLine("<option value=" & Chr(34) & "32,33" & Chr(34) & ">1,1</option>")
        sb.AppendLine("<option value=" & Chr(34) & "32,1" & Chr(34) & ">1,09</option>")
        sb.AppendLine("<option value=" & Chr(34) & "31,86" & Chr(34) & ">1,08</option>")
        sb.AppendLine("<option value=" & Chr(34) & "31,63" & Chr(34) & ">1,07</option>")
        sb.AppendLine("<option value=" & Chr(34) & "31,4" & Chr(34) & ">1,06</option>")
        sb.AppendLine("<option value=" & Chr(34) & "31,16" & Chr(34) & ">1,05</option>")
        sb.AppendLine("<option value=" & Chr(34) & "30,93" & Chr(34) & ">1,04</option>")
        sb.AppendLine("<option value=" & Chr(34) & "30,7" & Chr(34) & ">1,03</option>")
        sb.AppendLine("<option value=" & Chr(34) & "30,46" & Chr(34) & ">1,02</option>")
        ' This is the first step above the floor: 1,01 gives n = 1, and 7/30 = 0,2333…, so the
        ' value is 30,23.
        sb.AppendLine("<option value=" & Chr(34) & "30,23" & Chr(34) & ">1,01</option>")
        ' This is the lower end of the list. Grades below 1 and scores below 30 cannot be chosen.
        sb.AppendLine("<option value=" & Chr(34) & "30" & Chr(34) & ">1</option>")
        ' Any entry added or changed above must keep the same formula and the same cut to two
        ' decimals. Otherwise the list stops being a single consistent conversion.
        sb.AppendLine("</select>")

        ' This assigns the text rather than appending it. Only the list from the most recent
        ' generator stays in the box.
        Me.RichTextBox1.Text = sb.ToString()

    End Sub


    ''' <summary>
    ''' Writes a yes/no select list in which each value is identical to its visible text.
    ''' </summary>
    Public Sub HTML_combobox_evet_hayır()

        ' Each generator starts from a fresh StringBuilder, so no text carries over between calls.
        ' The only state the methods share is RichTextBox1, and whichever generator ran last owns
        ' its contents.
        Dim sb As New StringBuilder

        ' Every generator in this class uses the name Select1. If more than one generated list is
        ' pasted into the same form, they submit under one field name unless the name is edited
        ' after copying.
        sb.AppendLine("<select name=" & Chr(34) & "Select1" & Chr(34) & "style=" & Chr(34) & "width: 400px" & Chr(34) & ">")
        ' The placeholder is a real option whose value is the literal text SEÇİNİZ. A form sends
        ' that word when nothing was picked, so receiving code has to compare against it to detect
        ' an empty choice.
        sb.AppendLine("<option value=" & Chr(34) & "SEÇİNİZ" & Chr(34) & ">SEÇİNİZ</option>")
        ' The values are uppercase words that are best compared exactly as written. A receiver
        ' that lowercases HAYIR before comparing gets "hayır" under Turkish casing rules but
        ' "hayir" under most other cultures, so the result depends on the culture in effect.
        sb.AppendLine("<option value=" & Chr(34) & "EVET" & Chr(34) & ">EVET</option>")
        sb.AppendLine("<option value=" & Chr(34) & "HAYIR" & Chr(34) & ">HAYIR</option>")
        ' The list holds three options, the placeholder and the two answers. Any other value
        ' submitted under this field did not come from this list.
        sb.AppendLine("</select>")

        ' The assigned string ends with a line break from the last AppendLine. Any text the user
        ' typed into the box before this call is replaced.
        Me.RichTextBox1.Text = sb.ToString()

    End Sub
    ''' <summary>
    ''' Writes a weekday select list. Each value is the uppercase Turkish day name, exactly as
    ''' displayed.
    ''' </summary>
    Public Sub HTML_combobox_günler()

        ' Nothing is passed in or returned. The only output is the text placed in RichTextBox1 at
        ' the end.
        Dim sb As New StringBuilder

        ' The style value is written "width:400px" here and "width: 400px" in the yes/no list.
        ' Both forms set the same width, so the generated lists render equally wide.
        sb.AppendLine("<select name=" & Chr(34) & "Select1" & Chr(34) & "style=" & Chr(34) & "width:400px" & Chr(34) & ">")
        ' As in the other lists, choosing nothing submits the word SEÇİNİZ, not an empty value.
        sb.AppendLine("<option value=" & Chr(34) & "SEÇİNİZ" & Chr(34) & ">SEÇİNİZ</option>")
        ' The days run from Monday to Sunday. Receiving code that maps a choice to a day number
        ' must follow this order, not one that starts on Sunday.
        sb.AppendLine("<option value=" & Chr(34) & "PAZARTESİ" & Chr(34) & ">PAZARTESİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "SALI" & Chr(34) & ">SALI</option>")
        ' The names contain Turkish letters such as Ç, Ş and İ. The page that receives the form
        ' must use an encoding that keeps them, or the submitted values will not match these
        ' strings.
        sb.AppendLine("<option value=" & Chr(34) & "ÇARŞAMBA" & Chr(34) & ">ÇARŞAMBA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "PERŞEMBE" & Chr(34) & ">PERŞEMBE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "CUMA" & Chr(34) & ">CUMA</option>")
        ' CUMARTESİ begins with the letters of CUMA. A receiver that matches values by prefix or
        ' substring instead of full equality would take a CUMARTESİ choice for CUMA.
        sb.AppendLine("<option value=" & Chr(34) & "CUMARTESİ" & Chr(34) & ">CUMARTESİ</option>")
        ' The list has eight options in all: the placeholder, then seven days ending with PAZAR. A
        ' day index taken from option position therefore runs 1 to 7, with the placeholder at 0.
        sb.AppendLine("<option value=" & Chr(34) & "PAZAR" & Chr(34) & ">PAZAR</option>")
        sb.AppendLine("</select>")

        ' Calling this replaces any list produced earlier, for example the province list, because
        ' Text is set rather than appended.
        Me.RichTextBox1.Text = sb.ToString()


    End Sub
    ''' <summary>
    ''' Writes a letter-grade select list. The letter is the visible text and its 4-point weight is
    ''' the submitted value.
    ''' </summary>
    Public Sub HTML_combobox_harf_notu_seçimi()

        Dim sb As New StringBuilder

        sb.AppendLine("<select name=" & Chr(34) & "Select1" & Chr(34) & "style=" & Chr(34) & "width: 400px" & Chr(34) & ">")
        ' The placeholder value SEÇİNİZ is not a number, so a receiver that parses the weight must
        ' test for it first. A plain numeric parse of it fails.
        sb.AppendLine("<option value=" & Chr(34) & "SEÇİNİZ" & Chr(34) & ">SEÇİNİZ</option>")
        ' These values use a dot as the decimal mark, unlike the comma-decimal values in the
        ' 4-point list. Code that reads both lists needs a different parsing culture for each.
        sb.AppendLine("<option value=" & Chr(34) & " 4.0 " & Chr(34) & ">AA </option>")
        ' The spaces inside the quotes belong to the submitted value. So " 4.0 " and " 3.5" arrive
        ' with their leading and trailing spaces as written, and the visible letters also end with
        ' a space.
        sb.AppendLine("<option value=" & Chr(34) & " 3.5" & Chr(34) & ">BA </option>")
        ' " 3.0 " and " 3.5" differ in their trailing space, so comparing raw submitted strings
        ' needs the exact spacing. Trimming first makes every weight in this list a bare number
        ' such as "3.0".
        sb.AppendLine("<option value=" & Chr(34) & " 3.0 " & Chr(34) & ">BB </option>")
        ' The letters step down by lowering one of the two characters at a time, alternating: AA,
        ' BA, BB, CB, CC, DC, DD. Each step is worth 0.5, so CB sits halfway between BB at 3.0 and
        ' CC at 2.0.
        sb.AppendLine("<option value=" & Chr(34) & " 2.5 " & Chr(34) & ">CB </option>")
        ' The weights drop by 0.5 per letter from AA down to DD: AA 4.0, BA 3.5, BB 3.0, CB 2.5,
        ' CC 2.0, DC 1.5, DD 1.0.
        sb.AppendLine("<option value=" & Chr(34) & " 2.0 " & Chr(34) & ">CC </option>")
        ' Parsed with an invariant culture, " 1.5 " gives 1.5. Under a culture whose decimal mark
        ' is a comma, the default .NET number styles read the dot as a group separator, and the
        ' same text yields 15.
        sb.AppendLine("<option value=" & Chr(34) & " 1.5 " & Chr(34) & ">DC </option>")
        ' Whole weights keep the one-decimal form ("1.0", "2.0"), so every weight has the same
        ' shape: a digit, a dot and one more digit. Each is surrounded by spaces except " 3.5".
        sb.AppendLine("<option value=" & Chr(34) & " 1.0 " & Chr(34) & ">DD </option>")
        ' FF falls straight from DD's 1.0 to 0.0, so no letter carries a weight of 0.5.
        sb.AppendLine("<option value=" & Chr(34) & " 0.0 " & Chr(34) & ">FF </option>")
        ' Nine options are written: the placeholder, the seven letters from AA to DD, and FF.
        sb.AppendLine("</select>")

        Me.RichTextBox1.Text = sb.ToString()

    End Sub
    ''' <summary>
    ''' Writes a province select list. The visible text is the province name and the submitted value
    ''' is its plate code.
    ''' </summary>
    Public Sub HTML_combobox_iller_plakaları()

        Dim sb As New StringBuilder

        ' The generator takes no parameters. Any other field name or width has to be edited in the
        ' copied output.
        sb.AppendLine("<select name=" & Chr(34) & "Select1" & Chr(34) & "style=" & Chr(34) & "width: 400px" & Chr(34) & ">")
        ' Choosing nothing submits SEÇİNİZ. That is not a number, so code that converts the value
        ' to an integer must check for this word first.
        sb.AppendLine("<option value=" & Chr(34) & "SEÇİNİZ" & Chr(34) & ">SEÇİNİZ</option>")
        ' Codes are written without a leading zero: the value is "1", not "01". Receiving code
        ' that stores or compares codes as two-digit text must pad them itself.
        sb.AppendLine("<option value=" & Chr(34) & "1" & Chr(34) & ">ADANA</option>")
        ' The values are the codes as text, so sorting the raw strings puts "10" before "2".
        ' Converting them to integers gives the numeric order that the list itself follows.
        sb.AppendLine("<option value=" & Chr(34) & "2" & Chr(34) & ">ADIYAMAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "3" & Chr(34) & ">AFYON</option>")
        sb.AppendLine("<option value=" & Chr(34) & "4" & Chr(34) & ">AĞRI</option>")
        sb.AppendLine("<option value=" & Chr(34) & "5" & Chr(34) & ">AMASYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "6" & Chr(34) & ">ANKARA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "7" & Chr(34) & ">ANTALYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "8" & Chr(34) & ">ARTVİN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "9" & Chr(34) & ">AYDIN</option>")
        ' 10 is the first two-digit code, so values 1 to 9 are one character long and 10 to 81 are
        ' two.
        sb.AppendLine("<option value=" & Chr(34) & "10" & Chr(34) & ">BALIKESİR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "11" & Chr(34) & ">BİLECİK</option>")
        sb.AppendLine("<option value=" & Chr(34) & "12" & Chr(34) & ">BİNGÖL</option>")
        sb.AppendLine("<option value=" & Chr(34) & "13" & Chr(34) & ">BİTLİS</option>")
        sb.AppendLine("<option value=" & Chr(34) & "14" & Chr(34) & ">BOLU</option>")
        sb.AppendLine("<option value=" & Chr(34) & "15" & Chr(34) & ">BURDUR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "16" & Chr(34) & ">BURSA</option>")
        ' ÇANAKKALE, ÇANKIRI and ÇORUM take codes 17 to 19 and begin with Ç. If the receiving
        ' page's encoding loses that letter, a lookup by name no longer matches these labels.
        sb.AppendLine("<option value=" & Chr(34) & "17" & Chr(34) & ">ÇANAKKALE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "18" & Chr(34) & ">ÇANKIRI</option>")
        sb.AppendLine("<option value=" & Chr(34) & "19" & Chr(34) & ">ÇORUM</option>")
        sb.AppendLine("<option value=" & Chr(34) & "20" & Chr(34) & ">DENİZLİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "21" & Chr(34) & ">DİYARBAKIR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "22" & Chr(34) & ">EDİRNE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "23" & Chr(34) & ">ELAZIĞ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "24" & Chr(34) & ">ERZİNCAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "25" & Chr(34) & ">ERZURUM</option>")
        sb.AppendLine("<option value=" & Chr(34) & "26" & Chr(34) & ">ESKİŞEHİR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "27" & Chr(34) & ">GAZİANTEP</option>")
        sb.AppendLine("<option value=" & Chr(34) & "28" & Chr(34) & ">GİRESUN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "29" & Chr(34) & ">GÜMÜŞHANE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "30" & Chr(34) & ">HAKKARİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "31" & Chr(34) & ">HATAY</option>")
        sb.AppendLine("<option value=" & Chr(34) & "32" & Chr(34) & ">ISPARTA</option>")
        ' The list is ordered by plate code, not by name. Names starting with İ, Ş and the like
        ' therefore do not sit where an alphabetical sort would place them.
        sb.AppendLine("<option value=" & Chr(34) & "33" & Chr(34) & ">İÇEL</option>")
        sb.AppendLine("<option value=" & Chr(34) & "34" & Chr(34) & ">İSTANBUL</option>")
        sb.AppendLine("<option value=" & Chr(34) & "35" & Chr(34) & ">İZMİR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "36" & Chr(34) & ">KARS</option>")
        sb.AppendLine("<option value=" & Chr(34) & "37" & Chr(34) & ">KASTAMONU</option>")
        sb.AppendLine("<option value=" & Chr(34) & "38" & Chr(34) & ">KAYSERİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "39" & Chr(34) & ">KIRKLARELİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "40" & Chr(34) & ">KIRŞEHİR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "41" & Chr(34) & ">KOCAELİ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "42" & Chr(34) & ">KONYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "43" & Chr(34) & ">KÜTAHYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "44" & Chr(34) & ">MALATYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "45" & Chr(34) & ">MANİSA</option>")
        ' The label is kept in its short form, K.MARAŞ. Any lookup by name has to use this exact
        ' text.
        sb.AppendLine("<option value=" & Chr(34) & "46" & Chr(34) & ">K.MARAŞ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "47" & Chr(34) & ">MARDİN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "48" & Chr(34) & ">MUĞLA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "49" & Chr(34) & ">MUŞ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "50" & Chr(34) & ">NEVŞEHİR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "51" & Chr(34) & ">NİĞDE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "52" & Chr(34) & ">ORDU</option>")
        sb.AppendLine("<option value=" & Chr(34) & "53" & Chr(34) & ">RİZE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "54" & Chr(34) & ">SAKARYA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "55" & Chr(34) & ">SAMSUN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "56" & Chr(34) & ">SİİRT</option>")
        sb.AppendLine("<option value=" & Chr(34) & "57" & Chr(34) & ">SİNOP</option>")
        sb.AppendLine("<option value=" & Chr(34) & "58" & Chr(34) & ">SİVAS</option>")
        sb.AppendLine("<option value=" & Chr(34) & "59" & Chr(34) & ">TEKİRDAĞ</option>")
        sb.AppendLine("<option value=" & Chr(34) & "60" & Chr(34) & ">TOKAT</option>")
        sb.AppendLine("<option value=" & Chr(34) & "61" & Chr(34) & ">TRABZON</option>")
        sb.AppendLine("<option value=" & Chr(34) & "62" & Chr(34) & ">TUNCELİ</option>")
        ' ŞANLIURFA takes code 63, between TUNCELİ and UŞAK. Its place follows the code, so a
        ' name-sorted copy of this list would move it.
        sb.AppendLine("<option value=" & Chr(34) & "63" & Chr(34) & ">ŞANLIURFA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "64" & Chr(34) & ">UŞAK</option>")
        sb.AppendLine("<option value=" & Chr(34) & "65" & Chr(34) & ">VAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "66" & Chr(34) & ">YOZGAT</option>")
        sb.AppendLine("<option value=" & Chr(34) & "67" & Chr(34) & ">ZONGULDAK</option>")
        ' Codes 68 to 81 continue the numbering in code order, so the names after ZONGULDAK start
        ' again from A. There must be no gaps or repeats in 1 to 81, because each code stands for
        ' exactly one province.
        sb.AppendLine("<option value=" & Chr(34) & "68" & Chr(34) & ">AKSARAY</option>")
        sb.AppendLine("<option value=" & Chr(34) & "69" & Chr(34) & ">BAYBURT</option>")
        sb.AppendLine("<option value=" & Chr(34) & "70" & Chr(34) & ">KARAMAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "71" & Chr(34) & ">KIRIKKALE</option>")
        sb.AppendLine("<option value=" & Chr(34) & "72" & Chr(34) & ">BATMAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "73" & Chr(34) & ">ŞIRNAK</option>")
        sb.AppendLine("<option value=" & Chr(34) & "74" & Chr(34) & ">BARTIN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "75" & Chr(34) & ">ARDAHAN</option>")
        sb.AppendLine("<option value=" & Chr(34) & "76" & Chr(34) & ">IĞDIR</option>")
        sb.AppendLine("<option value=" & Chr(34) & "77" & Chr(34) & ">YALOVA</option>")
        sb.AppendLine("<option value=" & Chr(34) & "78" & Chr(34) & ">KARABÜK</option>")
        sb.AppendLine("<option value=" & Chr(34) & "79" & Chr(34) & ">KİLİS</option>")
        sb.AppendLine("<option value=" & Chr(34) & "80" & Chr(34) & ">OSMANİYE</option>")
        ' 81 is the highest code in the list. A value outside 1 to 81, other than SEÇİNİZ, cannot
        ' come from this list.
        sb.AppendLine("<option value=" & Chr(34) & "81" & Chr(34) & ">DÜZCE</option>")
        ' Eighty-two options are written in all: SEÇİNİZ followed by the 81 provinces, one per
        ' code.
        sb.AppendLine("</select>")

        ' As in the other generators, this overwrites the text box. The result ends with a line
        ' break, because AppendLine also ran for the closing tag.
        Me.RichTextBox1.Text = sb.ToString()


    End Sub


End Class
