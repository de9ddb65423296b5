#!/usr/bin/env python3
"""Writes a sample estimating export, as the program finds it in Documents: a SpreadsheetML 2003
file '<name>_Crab_Report.xls' with the report's heading rows (style xsHeader), the column header
row and one row per RO (styles xs1/xs2). Used by the tests and for trying the program by hand.

    python3 make_export.py OUT_DIR [--location 'Try Collision Group - Main Street'] [--name Main_Street]
                           [--reversed] [--no-created RO]
"""
import argparse
import datetime
import os
from xml.sax.saxutils import escape

COLUMNS = ['Body Technician', 'Comments', 'Created Date', 'Current Phase', 'Days in Shop', 'Estimate $', 'Estimate Version', 'Estimator',
           'Frame Technician', 'Insurance Company', 'Insurance Parent Company', 'Job Number', 'Labor Assigned %', 'License Plate Number',
           'Location', 'Lock Status', 'Mechanical Technician', 'Owner', 'Paint Technician', 'Parts Received %', 'Primary Referral',
           'Primary Referral Note', 'Rental', 'Repair Plan Comments', 'Repairs Completed', 'RO Hours', 'RO Number', 'RO Status', 'Sales $',
           'Scheduled Out', 'Secondary Referral', 'Secondary Referral Note', 'Sublet $', 'Total Loss', 'Vehicle', 'Vehicle Color', 'Vehicle In']

# (RO, writer, body tech, painter, phase, insurer, owner, vehicle, color, hours, sales, days from today to completion, rental)
ROS = [
    (10101, 'ANN WRITER', 'BOB BODY', 'PAT PAINTER', 'Body', 'STATE FARM', 'SMITH, JOHN', '2021 FORD F150', 'BLK', 22.5, 4250.00, 0, 'Yes'),
    (10102, 'ANN WRITER', 'CAL FRAME', 'PAT PAINTER', 'Paint', 'GEICO', 'JONES, MARY', '2019 TOYOTA CAMRY', 'WHT', 14.0, 2810.50, 1, 'No'),
    (10103, 'DAN ESTIMATOR', 'BOB BODY', 'RAY REFINISH', 'Reassembly', 'PROGRESSIVE', 'LEE, SAM', '2020 HONDA ACCORD', 'SLV', 9.5, 1995.00, -1, 'No'),
    (10104, 'DAN ESTIMATOR', '', '', 'Pre-Production', 'USAA', 'GARCIA, ANA', '2022 CHEVROLET SILVERADO', 'RED', 31.0, 7420.75, 5, 'Yes'),
    (10105, 'ANN WRITER', 'CAL FRAME', 'RAY REFINISH', 'Detail', 'STATE FARM', 'BROWN, TIM', '2018 TOYOTA RAV4', 'BLU', 6.0, 1180.00, 0, 'No'),
    (10201, 'DAN ESTIMATOR', 'CAL FRAME', 'PAT PAINTER', 'Body', 'USAA', 'NGUYEN, LIN', '2017 NISSAN ALTIMA', 'GRY', 11.5, 2240.00, 3, 'No'),
]


def cell(value):
    kind = 'Number' if isinstance(value, (int, float)) and not isinstance(value, bool) else 'String'
    return '<Cell><Data ss:Type="%s">%s</Data></Cell>' % (kind, escape(str(value)))


def main():
    parser = argparse.ArgumentParser(description=__doc__.split('\n')[0])
    parser.add_argument('out_dir')
    parser.add_argument('--location', default='Try Collision Group - Main Street')
    parser.add_argument('--name', default='Main_Street')
    parser.add_argument('--reversed', action='store_true', help='the columns in reverse order')
    parser.add_argument('--no-created', type=int, help='the RO whose Created Date is blank')
    args = parser.parse_args()
    columns = COLUMNS[::-1] if args.reversed else COLUMNS
    today = datetime.date.today()
    rows = ['<Row ss:StyleID="xsHeader"><Cell><Data ss:Type="String">Crab Production Report</Data></Cell></Row>',
            '<Row ss:StyleID="xsHeader"><Cell><Data ss:Type="String">Locations: %s</Data></Cell></Row>' % escape(args.location),
            '<Row>' + ''.join(cell(c) for c in columns) + '</Row>']
    for i, (ro, writer, body, paint, phase, ins, owner, vehicle, color, hours, sales, done, rental) in enumerate(ROS):
        completed = today + datetime.timedelta(days=done)
        values = {'Body Technician': body, 'Created Date': (today - datetime.timedelta(days=20)).strftime('%m/%d/%Y'), 'Current Phase': phase,
                  'Days in Shop': 12, 'Estimate $': sales, 'Estimate Version': 'S01', 'Estimator': writer, 'Insurance Company': ins,
                  'Job Number': 'J%d' % ro, 'Labor Assigned %': 50, 'License Plate Number': 'abc%d' % (ro % 1000), 'Location': 'Main Street',
                  'Owner': owner, 'Paint Technician': paint, 'Parts Received %': 0.75, 'Rental': rental,
                  'Repairs Completed': completed.strftime('%m/%d/%Y'), 'RO Hours': hours, 'RO Number': ro, 'RO Status': 'Open', 'Sales $': sales,
                  'Scheduled Out': (completed + datetime.timedelta(days=1)).strftime('%m/%d/%Y'), 'Sublet $': 0, 'Total Loss': '',
                  'Vehicle': vehicle, 'Vehicle Color': color, 'Vehicle In': (today - datetime.timedelta(days=12)).strftime('%m/%d/%Y')}
        if ro == args.no_created:
            values['Created Date'] = ''
        rows.append('<Row ss:StyleID="%s">' % ('xs1' if i % 2 == 0 else 'xs2') + ''.join(cell(values.get(c, '')) for c in columns) + '</Row>')
    xml = ('<?xml version="1.0"?>\n<?mso-application progid="Excel.Sheet"?>\n'
           '<Workbook xmlns="urn:schemas-microsoft-com:office:spreadsheet" xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet">\n'
           '<Styles><Style ss:ID="xsHeader"/><Style ss:ID="xs1"/><Style ss:ID="xs2"/></Styles>\n'
           '<Worksheet ss:Name="Sheet1"><Table>\n' + '\n'.join(rows) + '\n</Table></Worksheet>\n</Workbook>\n')
    os.makedirs(args.out_dir, exist_ok=True)
    path = os.path.join(args.out_dir, '%s_Crab_Report.xls' % args.name)
    with open(path, 'w', encoding='utf-8') as f:
        f.write(xml)
    print(path)


if __name__ == '__main__':
    main()
