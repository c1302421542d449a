/// <summary>
/// Main adds two doubles and prints the sum.
/// </summary>
internal class SumDemo {
    private static void Main(string[] args) {
        double a = 1.75;
        double b = 3.46;
        double c = a + b;
        // Concat formats the double with current culture.
        System.Console.WriteLine(string.Concat("sum = ", c));
    }
}
