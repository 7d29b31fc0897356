/*
 * Checks that employee records and division records take consecutive employee numbers in the order
 * they are built, and that a division record's Serialize reports success only when both names, a
 * division and a nonzero month count are set. The numbering checks compare records with each other
 * rather than with fixed values, so they still hold after other tests have advanced the counter.
 */
using Xunit;
using Division = Employee.CompanyDivision.Division;

namespace Employee.Tests
{
    // One class, so its tests never run in parallel on the shared employee counter.
    public class EmployeeTests
    {
        [Fact]
        public void MainsTwoRecordsAreNumberedInOrderAndTheSecondPassesSerialize()
        {
            Division d = new Division();
            Division d2 = new Division("Alice", "Sample");
            d.FirstName = "Bob";
            d.LastName = "Example";
            d.CompanyDivision = "MIS";
            d.MonthsInDivision = 18;
            d2.CompanyDivision = "Administration";
            d2.MonthsInDivision = 7;

            // Since d is built before d2, a number of 5 for d means 6 for d2.
            Assert.Equal(d.EmployeeNumber + 1, d2.EmployeeNumber);
            Assert.True(d2.Serialize());
        }

        [Fact]
        public void NumbersFollowConstructionOrderAcrossEmployeeAndDivision()
        {
            var e = new employees.Employee();
            var d = new Division();
            // Mixing both record types shows that they draw from one sequence.
            var e2 = new employees.Employee("Bob", "Example");

            Assert.True(e.EmployeeNumber > 0);
            Assert.Equal(e.EmployeeNumber + 1, d.EmployeeNumber);
            Assert.Equal(d.EmployeeNumber + 1, e2.EmployeeNumber);
        }

        [Theory]
        [InlineData("Alice", "", "MIS", 7)]
        [InlineData("Alice", "Sample", "", 7)]
        [InlineData("Alice", "Sample", "MIS", 0)]
        public void SerializeFailsWithoutBothNamesADivisionAndMonths(string fName, string lName, string division, int months)
        {
            // Each row blanks or zeroes exactly one required value, so a failing row points to
            // that value.
            Division d = new Division(fName, lName);
            d.CompanyDivision = division;
            d.MonthsInDivision = months;

            Assert.False(d.Serialize());
        }
    }
}
